' Moves the form's layer, relative-permeability and result arrays into and out of its C1FlexGrid
' controls. The Post Breakthrough, Combined Results and Layer grids are filled from module-level
' arrays. Each fill clears the grid's content and then rebuilds its columns and captions before
' writing rows. The Layer and Rel Perm grids also work the other way: when focus leaves them,
' their cells are read back into the arrays, and the relative-permeability points are then sorted
' and written back to the grid. When AppUnits is not "Oilfield", selected columns are multiplied
' by one shared factor and shown under m³ captions instead of bbl.
Option Explicit On

Imports System.Windows.Forms
Imports System.Math
Imports C1.Win.C1FlexGrid

Partial Friend Class frmCGMPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface


#Region "Variable Declarations"
    '============================================================================
    'Layer Properties (Layer Input Tab)

    '============================================================================
    ' After BT Arrays (Post Breakthrough Tab)

    '============================================================================
    'Combined Results Arrays

    '============================================================================
    'Rel Perm Grid

#End Region

#Region "Grids"
#Region "Post Breakthrough Grids"
    '============================================================================
    'GridFill_GridPostBreakthrough
    '============================================================================
    Private Sub GridFill_gridPostBreakthrough()
        ' Clearing content and then calling Init_gridPostBreakthrough means that no value from an
        ' earlier fill survives into the new layout.
        Dim iRow As Integer
        'Clear Grid
        gridPostBreakthrough.Clear(ClearFlags.Content)
        'Initialise Grid
        Init_gridPostBreakthrough()

        ' Rows 1 to 27 are always written, whatever was computed, so every bt_ array must be valid
        ' up to index 27; row 0 is left for the column captions.
        For iRow = 1 To 27
            ' Both branches write the same 23 columns, numbered 0 to 22, with the same format
            ' strings, so any column added to one branch must be added to the other.
            If AppUnits = "Oilfield" Then
                gridPostBreakthrough.Item(iRow, 0) = Format(bt_Wi_WiBT(iRow), "N2")
                gridPostBreakthrough.Item(iRow, 1) = Format(bt_Winj(iRow), "N2")
                gridPostBreakthrough.Item(iRow, 2) = Format(bt_Ea(iRow), "N4")
                gridPostBreakthrough.Item(iRow, 3) = Format(bt_Qi_QiBT(iRow), "N4")
                gridPostBreakthrough.Item(iRow, 4) = Format(bt_Qi(iRow), "N4")
                gridPostBreakthrough.Item(iRow, 5) = Format(bt_dfwdSw(iRow), "N4")
                gridPostBreakthrough.Item(iRow, 6) = Format(bt_Sw2(iRow), "N4")
                gridPostBreakthrough.Item(iRow, 7) = Format(bt_fw2(iRow), "N4")
                gridPostBreakthrough.Item(iRow, 8) = Format(bt_Sw2bar(iRow), "N4")
                gridPostBreakthrough.Item(iRow, 9) = Format(bt_DNpnewly(iRow), "N6")
                gridPostBreakthrough.Item(iRow, 10) = Format(bt_WORs(iRow), "N2")
                gridPostBreakthrough.Item(iRow, 11) = Format(bt_Ed(iRow), "N6")
                gridPostBreakthrough.Item(iRow, 12) = Format(bt_Np(iRow), "N2")
                gridPostBreakthrough.Item(iRow, 13) = Format(bt_Wp(iRow), "N2")
                gridPostBreakthrough.Item(iRow, 14) = Format(bt_krw(iRow), "N4")
                gridPostBreakthrough.Item(iRow, 15) = Format(bt_Mob(iRow), "N4")
                gridPostBreakthrough.Item(iRow, 16) = Format(bt_CR(iRow), "N4")
                gridPostBreakthrough.Item(iRow, 17) = Format(bt_Qwi(iRow), "N2")
                gridPostBreakthrough.Item(iRow, 18) = Format(bt_iwbar(iRow), "N2")
                gridPostBreakthrough.Item(iRow, 19) = Format(bt_Dt(iRow), "N2")
                gridPostBreakthrough.Item(iRow, 20) = Format(bt_sumDt(iRow), "N2")
                gridPostBreakthrough.Item(iRow, 21) = Format(bt_Qo(iRow), "N2")
                gridPostBreakthrough.Item(iRow, 22) = Format(bt_Qw(iRow), "N2")
            Else
                gridPostBreakthrough.Item(iRow, 0) = Format(bt_Wi_WiBT(iRow), "N2")
                ' Only columns 1, 9, 12, 13, 17, 18, 21 and 22 are multiplied by the shared factor
                ' in this branch; every other column gets exactly the same value as in the
                ' Oilfield branch.
                gridPostBreakthrough.Item(iRow, 1) = Format(bt_Winj(iRow) * 0.15898730400000016, "N2")
                gridPostBreakthrough.Item(iRow, 2) = Format(bt_Ea(iRow), "N4")
                gridPostBreakthrough.Item(iRow, 3) = Format(bt_Qi_QiBT(iRow), "N4")
                gridPostBreakthrough.Item(iRow, 4) = Format(bt_Qi(iRow), "N4")
                gridPostBreakthrough.Item(iRow, 5) = Format(bt_dfwdSw(iRow), "N4")
                gridPostBreakthrough.Item(iRow, 6) = Format(bt_Sw2(iRow), "N4")
                gridPostBreakthrough.Item(iRow, 7) = Format(bt_fw2(iRow), "N4")
                gridPostBreakthrough.Item(iRow, 8) = Format(bt_Sw2bar(iRow), "N4")
                gridPostBreakthrough.Item(iRow, 9) = Format(bt_DNpnewly(iRow) * 0.15898730400000016, "N6")
                gridPostBreakthrough.Item(iRow, 10) = Format(bt_WORs(iRow), "N2")
                gridPostBreakthrough.Item(iRow, 11) = Format(bt_Ed(iRow), "N6")
                gridPostBreakthrough.Item(iRow, 12) = Format(bt_Np(iRow) * 0.15898730400000016, "N2")
                gridPostBreakthrough.Item(iRow, 13) = Format(bt_Wp(iRow) * 0.15898730400000016, "N2")
                gridPostBreakthrough.Item(iRow, 14) = Format(bt_krw(iRow), "N4")
                gridPostBreakthrough.Item(iRow, 15) = Format(bt_Mob(iRow), "N4")
                gridPostBreakthrough.Item(iRow, 16) = Format(bt_CR(iRow), "N4")
                gridPostBreakthrough.Item(iRow, 17) = Format(bt_Qwi(iRow) * 0.15898730400000016, "N2")
                gridPostBreakthrough.Item(iRow, 18) = Format(bt_iwbar(iRow) * 0.15898730400000016, "N2")
                gridPostBreakthrough.Item(iRow, 19) = Format(bt_Dt(iRow), "N2")
                gridPostBreakthrough.Item(iRow, 20) = Format(bt_sumDt(iRow), "N2")
                gridPostBreakthrough.Item(iRow, 21) = Format(bt_Qo(iRow) * 0.15898730400000016, "N2")
                gridPostBreakthrough.Item(iRow, 22) = Format(bt_Qw(iRow) * 0.15898730400000016, "N2")
            End If
        Next iRow
        ' Columns are sized after every cell has been written, so the widths fit the formatted
        ' text.
        gridPostBreakthrough.AutoSizeCols(15)
    End Sub
#End Region

#Region "Rel Perms Grid"
    '============================================================================
    'TabChange_RelPerms
    '============================================================================
    Private Sub TabChange_RelPerms()
        ' Get data from grid
        Dim iRow As Integer
        ' TryParse overwrites these on every row, but they are copied into the arrays only when
        ' all three cells of that row parse.
        Dim swVal, kroVal, krwVal As Double
        'Initialise - No Points can vary and therefore must be set to 0 initially
        NoPoints = 0
        ' Row 0 is the header, so reading starts at row 1 and covers every data row of the grid.
        For iRow = 1 To gridRelPerms.Rows.Count - 1
            ' All three blank checks are evaluated, because they are joined with And; the three
            ' TryParse calls run only if every cell is non-empty, and each later parse runs only
            ' if the earlier one succeeded.
            If CStr(gridRelPerms.Item(iRow, 0)) <> "" And CStr(gridRelPerms.Item(iRow, 1)) <> "" And CStr(gridRelPerms.Item(iRow, 2)) <> "" _
                AndAlso Double.TryParse(CStr(gridRelPerms.Item(iRow, 0)), swVal) AndAlso Double.TryParse(CStr(gridRelPerms.Item(iRow, 1)), kroVal) AndAlso Double.TryParse(CStr(gridRelPerms.Item(iRow, 2)), krwVal) Then
                ' NoPoints counts the rows whose three cells all hold numbers. Rows are compacted,
                ' so a partly blank or non-numeric row is skipped. Sw, kro and krw must be sized to
                ' at least gridRelPerms.Rows.Count - 1.
                NoPoints = NoPoints + 1
                ' Points are stored from index 1 upward, and index 0 of Sw, kro and krw is never
                ' written here.
                Sw(NoPoints) = swVal
                kro(NoPoints) = kroVal
                krw(NoPoints) = krwVal
            End If
        Next iRow
    End Sub
    '============================================================================
    'Event Handler_RelPermGrid
    '============================================================================
    Private Sub gridRelPerms_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridRelPerms.Leave
        ' Leave fires when focus moves off the grid, so an edit is picked up only after the user
        ' leaves the control, not cell by cell.
        Leave_RelPermGrid()
    End Sub
    '============================================================================
    'Leave_RelPermGrid
    '============================================================================
    Private Sub Leave_RelPermGrid()
        'As the grid is changed pick up the current no. of points and sort the relative permeabilities with Sw Ascending
        TabChange_RelPerms()
        ' TabChange_RelPerms has to run first because it recomputes NoPoints, the count the sort
        ' works over. GridFill_RelPerms then shows the sorted arrays, so the grid shows the points
        ' compacted as well as reordered.
        SortRelPerms(NoPoints, Sw, kro, krw)
        'Now the relative permeabilities have been sorted fill the grid with the new values
        GridFill_RelPerms()
    End Sub
#End Region

#Region "Layers Grids"
    '============================================================================
    'InitGridFill_Layers
    '============================================================================
    Private Sub Init_gridLayerInput()
        ' iRow writes the layer labels, and iCol styles every column header.
        Dim iRow, iCol As Integer
        ' ClearFlags.All wipes styles and captions as well as content, so the layout below is
        ' rebuilt from scratch on every call.
        With gridLayerInput
            ' Clear Grid
            .Clear(ClearFlags.All)
            ' define
            .Cols.Count = 4
            ' NoLayers must already be set before this call, because it fixes the row count: one
            ' header row plus one row per layer. For example, 3 layers give 4 rows.
            .Rows.Count = NoLayers + 1
            .Rows(0).Height = 2 * .Rows.DefaultSize
            ' Only the Thickness caption depends on AppUnits. Permeability and porosity keep the
            ' same units in both systems.
            .Cols(0).Caption = "Layer" & ControlChars.NewLine & "Number"
            If AppUnits = "Oilfield" Then
                .Cols(1).Caption = "Thickness" & ControlChars.NewLine & "[ ft ]"
            Else
                .Cols(1).Caption = "Thickness" & ControlChars.NewLine & "[ m ]"
            End If
            .Cols(2).Caption = "Permeability" & ControlChars.NewLine & "[ mD ]"
            .Cols(3).Caption = "Porosity" & ControlChars.NewLine & "[ fraction ]"

            For iCol = 0 To .Cols.Count - 1
                ' Each column is set back to the grid's default width, and each header is centred.
                .Cols(iCol).Width = -1
                .Cols(iCol).TextAlignFixed = TextAlignEnum.CenterCenter
            Next
            ' Insert No. of layers - Will be 1 - udNumLayers.Value to give for the layers setup
            ' Set No. of Layers
            If udNumLayers.Value > 0 Then
                'One row has already been added so start will be 1 and not 0
                gridLayerInput.Item(1, 0) = "Base Layer = 1"
                ' Row 1 already holds the base-layer label, so numbering continues from 2. With
                ' NoLayers = 1 this loop does not run.
                For iRow = 2 To NoLayers
                    gridLayerInput.Item(iRow, 0) = iRow
                Next
            End If
        End With
    End Sub
    '============================================================================
    'GridFill_gridLayerInput
    '============================================================================
    Private Sub GridFill_Layers()
        ' Clear Grid
        gridLayerInput.Clear(ClearFlags.Content)
        ' Initialise Grid
        Init_gridLayerInput()
        ' Insert No. of layers - Will be 1 - udNumLayers.Value to give for the layers setup
        ' Set No. of Layers
        If NoLayers > 0 Then
            ' iRow is declared inside the If, so it exists only while NoLayers is positive.
            Dim iRow As Integer
            For iRow = 1 To NoLayers
                ' Raw Double values are written with no Format call, so the grid shows them
                ' exactly as stored. This differs from the results grids, which format their
                ' values.
                gridLayerInput.Item(iRow, 1) = lThickness(iRow)
                gridLayerInput.Item(iRow, 2) = lPermeability(iRow)
                gridLayerInput.Item(iRow, 3) = lPorosity(iRow)
            Next iRow
        End If
    End Sub
    '============================================================================
    'TabChange_Layers
    '============================================================================
    Private Sub TabChange_Layers()
        ' Get data from grid
        Dim iRow As Integer
        ' The layer count comes from udNumLayers and not from the grid. The grid must therefore
        ' have at least that many data rows, or the Item lookups below go out of range.
        NoLayers = CInt(udNumLayers.Value)
        For iRow = 1 To NoLayers
            ' A row with any blank cell is skipped, and its entry in each of the six layer arrays
            ' keeps its earlier value.
            If CStr(gridLayerInput.Item(iRow, 1)) <> "" And CStr(gridLayerInput.Item(iRow, 2)) <> "" And CStr(gridLayerInput.Item(iRow, 3)) <> "" Then
                ' Double.Parse throws on text that is not a number; it does not skip the row the
                ' way the Rel Perm reader does.
                lThickness(iRow) = Double.Parse(CStr(gridLayerInput.Item(iRow, 1)))
                lPermeability(iRow) = Double.Parse(CStr(gridLayerInput.Item(iRow, 2)))
                lPorosity(iRow) = Double.Parse(CStr(gridLayerInput.Item(iRow, 3)))

                ' These are derived values per layer. For example, thickness 10, permeability 100
                ' and porosity 0.2 give PermPoro 500, PoroThick 2 and PermThick 1000. A porosity
                ' of 0 makes PermPoro infinite, or NaN if permeability is also 0.
                lPermPoro(iRow) = lPermeability(iRow) / lPorosity(iRow)
                lPoroThick(iRow) = lThickness(iRow) * lPorosity(iRow)
                lPermThick(iRow) = lThickness(iRow) * lPermeability(iRow)
            End If

        Next iRow
    End Sub
    '============================================================================
    'Leave_gridLayerInput
    '============================================================================
    Private Sub Leave_gridLayerInput()
        ' As the grid is changed pick up the current layer data
        TabChange_Layers()
    End Sub
    '============================================================================
    'Event Handler_gridLayerInput
    '============================================================================
    Private Sub gridLayerInput_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridLayerInput.Leave
        ' Reading happens only when focus leaves the grid, so values typed but not yet left are
        ' not in the arrays.
        Leave_gridLayerInput()
    End Sub
#End Region

#Region "Combined Results Grids"

    '============================================================================
    'Init_gridCombinedResults
    '============================================================================
    Private Sub Init_gridCombinedResults()
        Dim iCol As Integer
        With gridCombinedResults
            ' Clear Grid
            .Clear(ClearFlags.All)
            ' define
            .Cols.Count = 9
            ' The row count is fixed at 67, one header row and 66 data rows, whatever number of
            ' points is later written.
            .Rows.Count = 67
            ' The header is three rows tall to hold the captions, the longest of which are split
            ' over three lines.
            .Rows(0).Height = 3 * .Rows.DefaultSize
            If AppUnits = "Oilfield" Then
                .Cols(1).Caption = "Injection" & ControlChars.NewLine & "rate" & ControlChars.NewLine & "[ bbl/d ]"
                .Cols(2).Caption = "Oil Rate" & ControlChars.NewLine & "[ bbl/d ]"
                .Cols(3).Caption = "Water Rate" & ControlChars.NewLine & "[ bbl/d ]"
                .Cols(4).Caption = "Cumulative oil" & ControlChars.NewLine & "production" & ControlChars.NewLine & "[ bbl ]"
                .Cols(5).Caption = "Cumulative water" & ControlChars.NewLine & "production" & ControlChars.NewLine & "[ bbl ]"
                .Cols(6).Caption = "Cumulative water" & ControlChars.NewLine & "injection" & ControlChars.NewLine & "[ bbl ]"
            Else
                ' ChrW(179) is the superscript-three character, so the metric captions read m³/d
                ' and m³.
                .Cols(1).Caption = "Injection" & ControlChars.NewLine & "rate" & ControlChars.NewLine & "[ m" & ChrW(179) & "/d ]"
                .Cols(2).Caption = "Oil Rate" & ControlChars.NewLine & "[ m" & ChrW(179) & "/d ]"
                .Cols(3).Caption = "Water Rate" & ControlChars.NewLine & "[ m" & ChrW(179) & "/d ]"
                .Cols(4).Caption = "Cumulative oil" & ControlChars.NewLine & "production" & ControlChars.NewLine & "[ m" & ChrW(179) & " ]"
                .Cols(5).Caption = "Cumulative water" & ControlChars.NewLine & "production" & ControlChars.NewLine & "[ m" & ChrW(179) & " ]"
                .Cols(6).Caption = "Cumulative water" & ControlChars.NewLine & "injection" & ControlChars.NewLine & "[ m" & ChrW(179) & " ]"
            End If
            ' Time, recovery factor and water-oil ratio carry the same caption in both unit
            ' systems.
            .Cols(0).Caption = "Cumulative" & ControlChars.NewLine & "Time" & ControlChars.NewLine & "[ days ]"
            .Cols(7).Caption = "Recovery" & ControlChars.NewLine & "Factor" & ControlChars.NewLine & "[ fraction ]"
            .Cols(8).Caption = "Water Oil" & ControlChars.NewLine & "Ratio"
            ' Center text on column headers
            For iCol = 0 To .Cols.Count - 1
                .Cols(iCol).TextAlignFixed = TextAlignEnum.CenterCenter
            Next
        End With
    End Sub
    '============================================================================
    'GridFill_gridCombinedResults
    '============================================================================
    Private Sub GridFill_gridCombinedResults(ByVal NumPoints As Integer)
        ' NumPoints must be no more than 66, the data rows made by Init_gridCombinedResults. A
        ' larger value indexes past the grid.
        Dim iRow As Integer
        ' Clear Grid
        gridCombinedResults.Clear(ClearFlags.Content)
        ' Initialise Grid
        Init_gridCombinedResults()
        ' Rows beyond NumPoints stay empty, because Init_gridCombinedResults has just cleared the
        ' grid.
        For iRow = 1 To NumPoints
            gridCombinedResults.Item(iRow, 0) = Format(c_sumDt(iRow), "N2")
            If AppUnits = "Oilfield" Then
                gridCombinedResults.Item(iRow, 1) = Format(c_iw(iRow), "N2")
                gridCombinedResults.Item(iRow, 2) = Format(c_Qo(iRow), "N2")
                gridCombinedResults.Item(iRow, 3) = Format(c_Qw(iRow), "N2")
                gridCombinedResults.Item(iRow, 4) = Format(c_Np(iRow), "N2")
                gridCombinedResults.Item(iRow, 5) = Format(c_Wp(iRow), "N2")
                gridCombinedResults.Item(iRow, 6) = Format(c_Winj(iRow), "N2")
            Else
                ' In this branch columns 1 to 6 are multiplied by the shared factor, matching the
                ' m³ captions. Column 0 and columns 7 and 8 are written outside the If, so they do
                ' not depend on the unit system.
                gridCombinedResults.Item(iRow, 1) = Format(c_iw(iRow) * 0.15898730400000016, "N2")
                gridCombinedResults.Item(iRow, 2) = Format(c_Qo(iRow) * 0.15898730400000016, "N2")
                gridCombinedResults.Item(iRow, 3) = Format(c_Qw(iRow) * 0.15898730400000016, "N2")
                gridCombinedResults.Item(iRow, 4) = Format(c_Np(iRow) * 0.15898730400000016, "N2")
                gridCombinedResults.Item(iRow, 5) = Format(c_Wp(iRow) * 0.15898730400000016, "N2")
                gridCombinedResults.Item(iRow, 6) = Format(c_Winj(iRow) * 0.15898730400000016, "N2")
            End If
            ' Recovery factor is shown to six decimals and water-oil ratio to four; all other
            ' columns use two.
            gridCombinedResults.Item(iRow, 7) = Format(c_Er(iRow), "N6")
            gridCombinedResults.Item(iRow, 8) = Format(c_WOR(iRow), "N4")
        Next iRow
        ' Sizing runs after the loop, so the widths fit both the captions and the formatted
        ' values.
        gridCombinedResults.AutoSizeCols(15)
    End Sub
#End Region

#Region "Combined Layer Results Grid"

    '============================================================================
    'Init_gridCombinedLayerResults
    '============================================================================
    Private Sub Init_gridCombinedLayerResults(ByVal NumPoints As Integer)
        ' Unlike Init_gridCombinedResults, this grid has one row per point plus the header, so it
        ' never has spare or missing rows for NumPoints points.
        Dim iCol As Integer
        With gridCombinedLayerResults
            ' Clear Grid
            .Clear(ClearFlags.All)
            ' define
            .Cols.Count = 9
            ' With NumPoints = 0 only the header row remains.
            .Rows.Count = NumPoints + 1
            .Rows(0).Height = 3 * .Rows.DefaultSize
            .Cols(0).Caption = "Cumulative" & ControlChars.NewLine & "Time" & ControlChars.NewLine & "[ days ]"
            If AppUnits = "Oilfield" Then
                .Cols(1).Caption = "Injection" & ControlChars.NewLine & "rate" & ControlChars.NewLine & "[ bbl/d ]"
                .Cols(2).Caption = "Oil Rate" & ControlChars.NewLine & "[ bbl/d ]"
                .Cols(3).Caption = "Water Rate" & ControlChars.NewLine & "[ bbl/d ]"
                .Cols(4).Caption = "Cumulative oil" & ControlChars.NewLine & "production" & ControlChars.NewLine & "[ bbl ]"
                .Cols(5).Caption = "Cumulative water" & ControlChars.NewLine & "production" & ControlChars.NewLine & "[ bbl ]"
                .Cols(6).Caption = "Cumulative water" & ControlChars.NewLine & "injection" & ControlChars.NewLine & "[ bbl ]"
            Else
                .Cols(1).Caption = "Injection" & ControlChars.NewLine & "rate" & ControlChars.NewLine & "[ m" & ChrW(179) & "/d ]"
                .Cols(2).Caption = "Oil Rate" & ControlChars.NewLine & "[ m" & ChrW(179) & "/d ]"
                .Cols(3).Caption = "Water Rate" & ControlChars.NewLine & "[ m" & ChrW(179) & "/d ]"
                .Cols(4).Caption = "Cumulative oil" & ControlChars.NewLine & "production" & ControlChars.NewLine & "[ m" & ChrW(179) & " ]"
                .Cols(5).Caption = "Cumulative water" & ControlChars.NewLine & "production" & ControlChars.NewLine & "[ m" & ChrW(179) & " ]"
                .Cols(6).Caption = "Cumulative water" & ControlChars.NewLine & "injection" & ControlChars.NewLine & "[ m" & ChrW(179) & " ]"
            End If
            .Cols(7).Caption = "Recovery" & ControlChars.NewLine & "Factor" & ControlChars.NewLine & "[ fraction ]"
            .Cols(8).Caption = "Water Oil" & ControlChars.NewLine & "Ratio"
            ' Center text on column headers
            For iCol = 0 To .Cols.Count - 1
                ' Only the fixed header cells are centred; data cells keep their own alignment.
                .Cols(iCol).TextAlignFixed = TextAlignEnum.CenterCenter
            Next
        End With
    End Sub

#End Region

#End Region

End Class
