' Fills the fractional-flow form's result and relative-permeability grids and handles saving and
' opening its .ffm data files. The segregated results come from arrays such as Wid, Npd and
' ReportOilCumS, are written into two grids, and have volumes converted when the units are not
' Oilfield. Relative-permeability rows are read back from the grid when it loses focus, compacted
' into Sw, kro and krw, sorted by Sw, rewritten into the grid and passed to the chart, in that
' order. Opening a file, from the dialog or the recent-file list, runs FileNew before LoadData,
' and saving records the name before SaveData.
Option Explicit On

Imports C1.Win.C1FlexGrid

Partial Friend Class frmHomoFracFlow
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    '================================================================
    '  Midway Sands & TangSong Models

    Private WithEvents sdlgTextFile As System.Windows.Forms.SaveFileDialog
    Private WithEvents odlgTextFile As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Recent-file list: the save and open dialogs add chosen names to it, and its OpenFile event
    ''' reloads a picked file through m_MruList_OpenFile.
    ''' </summary>
    Private WithEvents m_MruList As MruList

    '=================================================================
    Private Sub GridFill_Segregated(ByVal NoSegPoints)

        ' Arrays are read from index 1, so grid row b holds element b and row 0 keeps the
        ' captions. NoSegPoints has no declared type, so it arrives as Object.
        Dim b As Integer

        '=================================================================
        '   Tang Song Model Display

        With Me.gridSegregatedResults
            .Clear()
            .Cols.Count = 5
            ' One caption row plus one row per point: 50 points give 51 rows.
            .Rows.Count = NoSegPoints + 1
            .Rows(0).Height = 2 * .Rows.DefaultSize

            .Cols(0).Caption = "Wid [MOV]"
            .Cols(1).Caption = "Npd [MOV]"

            .Cols(2).Caption = "Wid [PV]"
            .Cols(3).Caption = "Npd [PV]"

            .Cols(4).Caption = "Days"

            For b = 1 To NoSegPoints
                gridSegregatedResults.Item(b, 0) = Format(Wid(b), "N6")
                gridSegregatedResults.Item(b, 1) = Format(Npd(b), "N6")

                gridSegregatedResults.Item(b, 2) = Format(WidPV(b), "N6")
                gridSegregatedResults.Item(b, 3) = Format(NpdPV(b), "N6")

                gridSegregatedResults.Item(b, 4) = Format(NpDays(b), "N4")

            Next b

            For b = 0 To .Cols.Count - 1
                ' A width of -1 returns the column to the grid's default width.
                .Cols(b).Width = -1
                .Cols(b).TextAlignFixed = TextAlignEnum.CenterCenter
            Next b

            .Visible = True

        End With

        With Me.gridSegregatedProfile
            .Clear()
            .Cols.Count = 10
            ' The profile grid has one row per report point, ReportPointsS in all, after the
            ' caption row.
            .Rows.Count = ReportPointsS + 1
            .Rows(0).Height = 2 * .Rows.DefaultSize

            .Cols(0).Caption = "Date"

            ' Only the exact text "Oilfield" keeps barrel units. Any other AppUnits value gets
            ' cubic-metre captions, and the values below are divided by 6.2898104115282 barrels
            ' per cubic metre.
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

            For b = 1 To ReportPointsS

                ' A ReportFrequency below 2 shows month and year, and exactly 2 shows the year
                ' alone. Any higher value leaves the date cell empty.
                If ReportFrequency < 2 Then
                    Me.gridSegregatedProfile.Item(b, 0) = ReportDates(b).ToString("MMM-yyyy")
                Else
                    If ReportFrequency = 2 Then
                        Me.gridSegregatedProfile.Item(b, 0) = ReportDates(b).ToString("yyyy")
                    End If
                End If

                If AppUnits = "Oilfield" Then
                    Me.gridSegregatedProfile.Item(b, 1) = Format(ReportWIRateS(b), "N1")
                    Me.gridSegregatedProfile.Item(b, 2) = Format(ReportWICumS(b), "N1")
                    Me.gridSegregatedProfile.Item(b, 3) = Format(ReportOilRateS(b), "N1")
                    Me.gridSegregatedProfile.Item(b, 4) = Format(ReportOilCumS(b), "N1")
                    Me.gridSegregatedProfile.Item(b, 6) = Format(ReportWaterRateS(b), "N1")
                    Me.gridSegregatedProfile.Item(b, 7) = Format(ReportWaterCumS(b), "N1")
                Else
                    ' For example, a rate of 6289.8104115282 bbl/d is shown as 1,000.0 m³/d.
                    Me.gridSegregatedProfile.Item(b, 1) = Format(ReportWIRateS(b) / 6.2898104115282, "N1")
                    Me.gridSegregatedProfile.Item(b, 2) = Format(ReportWICumS(b) / 6.2898104115282, "N1")
                    Me.gridSegregatedProfile.Item(b, 3) = Format(ReportOilRateS(b) / 6.2898104115282, "N1")
                    Me.gridSegregatedProfile.Item(b, 4) = Format(ReportOilCumS(b) / 6.2898104115282, "N1")
                    Me.gridSegregatedProfile.Item(b, 6) = Format(ReportWaterRateS(b) / 6.2898104115282, "N1")
                    Me.gridSegregatedProfile.Item(b, 7) = Format(ReportWaterCumS(b) / 6.2898104115282, "N1")
                End If
                ' Recovery factor uses the unconverted cumulative, so it does not depend on
                ' AppUnits. STOOIP is scaled by a million: a cumulative of 2,500,000 with STOOIP
                ' 50 gives 0.050000.
                Me.gridSegregatedProfile.Item(b, 5) = Format(ReportOilCumS(b) / (STOOIP * 1000000.0), "N6")
                Me.gridSegregatedProfile.Item(b, 8) = Format(ReportWORS(b), "N2")
                Me.gridSegregatedProfile.Item(b, 9) = Format(ReportfwS(b), "N6")


            Next b

            For b = 0 To .Cols.Count - 1
                .Cols(b).Width = -1
                .Cols(b).TextAlignFixed = TextAlignEnum.CenterCenter
            Next b

            .Visible = True

        End With

    End Sub
    '================================================================
    Private Sub Init_RelPerms()

        Dim b As Integer

        With Me.gridRelPerms
            .Clear()
            ' Column and row counts are not set here, so the grid needs at least three columns
            ' from its design. The double-height caption row fits the two-line captions.
            .Rows(0).Height = 2 * .Rows.DefaultSize

            .Cols(0).Caption = "Sw" & vbCrLf & " [fraction]"
            .Cols(1).Caption = "kro" & vbCrLf & " [fraction]"
            .Cols(2).Caption = "krw" & vbCrLf & " [fraction]"

            For b = 0 To .Cols.Count - 1
                .Cols(b).Width = -1
                .Cols(b).TextAlignFixed = TextAlignEnum.CenterCenter
            Next b
        End With

    End Sub
    Private Sub GridFill_RelPerms()

        Dim b As Integer

        ' After the clear, rows past NoPoints stay blank, so rows dropped as incomplete or
        ' non-numeric vanish from view.
        Call Me.gridRelPerms.Clear(ClearFlags.Content)
        Call Init_RelPerms()

        ' With NoPoints at zero only the captions remain.
        If NoPoints > 0 Then

            For b = 1 To NoPoints
                Me.gridRelPerms.Item(b, 0) = Format(Sw(b), "N6")
                Me.gridRelPerms.Item(b, 1) = Format(kro(b), "N6")
                Me.gridRelPerms.Item(b, 2) = Format(krw(b), "N6")
            Next b

        End If

    End Sub
    Private Sub TabChange_RelPerms()

        Dim b As Integer
        Dim swVal, kroVal, krwVal As Double

        NoPoints = 0
        ' Sw, kro and krw are overwritten from index 1. Entries past the new NoPoints keep older
        ' values, but every later step here is bounded by NoPoints.
        For b = 1 To Me.gridRelPerms.Rows.Count - 1
            If Not (CStr(Me.gridRelPerms.Item(b, 0)) = "") And Not (CStr(Me.gridRelPerms.Item(b, 1)) = "") And Not (CStr(Me.gridRelPerms.Item(b, 2)) = "") _
                AndAlso Double.TryParse(CStr(Me.gridRelPerms.Item(b, 0)), swVal) AndAlso Double.TryParse(CStr(Me.gridRelPerms.Item(b, 1)), kroVal) AndAlso Double.TryParse(CStr(Me.gridRelPerms.Item(b, 2)), krwVal) Then
                ' NoPoints counts the rows with all three cells filled with numbers. Rows are
                ' compacted, so a gap before a filled row is skipped.
                NoPoints = NoPoints + 1
                ' Double.TryParse uses the current culture; a row with non-numeric text is skipped.
                ' Sw, kro and krw must hold at least Rows.Count elements.
                Sw(NoPoints) = swVal
                kro(NoPoints) = kroVal
                krw(NoPoints) = krwVal
            End If
        Next b

    End Sub
    ''' <summary>
    ''' Leaving the grid runs the whole chain of read, sort, refill and chart redraw, so edits are
    ''' applied only when focus moves away.
    ''' </summary>
    Private Sub gridRelPerms_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridRelPerms.Leave

        Call Leave_RelPermGrid()

    End Sub
    '=======================================================================
    '  INSERTION SORT ALGORITHM  -  PAGE(111) CORMAN BOOK 

    '  A STABLE SORTING METHOD  WELL SUITED TO A SMALL NO OF ELEMENTS <100
    '  IT IS AN INCREMENTAL SORTING ALGORITHM. EFFECTIVELY BREAKS THE PROBLEM
    '  DOWN INTO STAGES AND SORTS EACH STAGE.  THEN WHEN ALL SORTING IS COMPLETE
    '  THE PROBLEM IS SOLVED.
    '=======================================================================
    Private Sub SortRelPerms(ByVal n As Integer, ByRef AR() As Double, ByRef BR() As Double, ByRef CR() As Double)

        ' Sorts elements 1 to n of AR in ascending order and moves the same positions of BR and CR
        ' with them, so each row stays together. Index 0 is not moved, and an n below 2 changes
        ' nothing. Here BR receives kro and CR receives krw, whatever the temporary names say.
        Dim i, j As Integer

        Dim SWTemp As Double
        Dim KrwTemp As Double
        Dim KroTemp As Double

        ' Elements 1 to j-1 are already sorted, and element j is inserted among them. For example,
        ' Sw 0.5, 0.2, 0.8: at j=2, 0.5 shifts right and 0.2 goes to slot 1, and at j=3 nothing
        ' shifts.
        For j = 2 To n

            SWTemp = AR(j)
            KrwTemp = BR(j)
            KroTemp = CR(j)

            i = j - 1   '  I is position to right

            ' The strict comparison stops at equal Sw values, so duplicates keep their grid order.
            While (i >= 1) AndAlso AR(i) > SWTemp
                AR(i + 1) = AR(i)
                BR(i + 1) = BR(i)
                CR(i + 1) = CR(i)

                i = i - 1
            End While

            If AR(i) > SWTemp Then i = 0
            ' i now points at the last element not greater than the held value, so the held row
            ' goes just after it.
            AR(i + 1) = SWTemp
            BR(i + 1) = KrwTemp
            CR(i + 1) = KroTemp
        Next j

    End Sub
    '================================================================
    Private Sub Leave_RelPermGrid()

        ' Reading must come first so the sort sees the edited values. The sort must come before
        ' the refill so the grid and the chart show rows ordered by Sw.
        Call TabChange_RelPerms()

        Call SortRelPerms(NoPoints, Sw, kro, krw)
        Call GridFill_RelPerms()
        Call chartRelPerm_AddXY(NoPoints)

    End Sub
    '================================================================
    Private Sub btnSave_Activate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' The dialog is configured on every click, so earlier changes to its settings do not carry
        ' over.
        With sdlgTextFile

            .Title = "Save Homogeneous Fractional Flow File As ..."
            .AddExtension = True
            .CheckPathExists = True
            .CreatePrompt = False
            .OverwritePrompt = True
            .ValidateNames = True
            .DefaultExt = "FFM"
            .Filter = "Homogeneous Fractional Flow Data (*.ffm)|*.ffm"

            ' On Cancel no file name changes and nothing is written.
            If sdlgTextFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                ' Both name fields and the recent-file list are updated before SaveData writes to
                ' m_FileName.
                m_FileName = .FileName
                HomoFileName = .FileName
                Me.m_MruList.Add(Me.m_FileName)

                SaveData(m_FileName)

                Me.Cursor = Cursors.Default
            End If

            '   Restore default Save FileName
            .Title = "Save As ..."

        End With

    End Sub
    '================================================================
    Private Sub btnOpen_Activate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click

        With Me.odlgTextFile

            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "FFM"
            .DereferenceLinks = True
            .Filter = "Homogeneous Fractional Flow Data (*.ffm)|*.ffm"
            .Multiselect = False
            .RestoreDirectory = True
            .ShowHelp = True
            .ShowReadOnly = False
            .Title = "Select a Homogeneous Fractional Flow File to open"
            .ValidateNames = True


            ' On Cancel the form keeps its current data.
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                ' FileNew runs before the names are stored and before LoadData, so any reset it
                ' makes comes before the loaded values.
                FileNew()

                HomoFileName = .FileName
                m_FileName = .FileName
                m_MruList.Add(m_FileName)
                Me.mnuBar.Refresh()

                LoadData(m_FileName)
                Me.Cursor = Cursors.Default
            End If

        End With

    End Sub
    '================================================================
    Private Sub m_MruList_OpenFile(ByVal file_name As String) Handles m_MruList.OpenFile

        ' This path sets HomoFileName only; m_FileName is not assigned here, and the name is not
        ' added to the list again.
        Me.Cursor = Cursors.WaitCursor

        ' As in the open dialog, FileNew precedes LoadData.
        FileNew()

        HomoFileName = file_name

        LoadData(file_name)

        Me.mnuBar.Refresh()

        Me.Cursor = Cursors.Default

    End Sub

End Class
