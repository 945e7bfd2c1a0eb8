' Collects layer properties and fluid and reservoir inputs from the form, then computes and shows
' layer-averaged relative-permeability results. The layer grid is the source of truth:
' TabChange_Layers copies its complete rows into shared arrays and sets NoLayers, and
' MoveGrid_Layers writes those arrays back to the grid. Calc_RelPerm first refreshes the arrays
' from the grid, then checks the text boxes, resizes the working arrays and hands off to one of
' four methods chosen by cboLayerMethod. Afterwards it displays the shared averages, the sector
' oil in place, the rel perm grid and the chart, and enables export. Validation failures stop the
' run early and leave CalcSuccess False.
Imports System.Windows.Forms.DataVisualization.Charting
Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid
Imports C1.C1Pdf
Imports C1.C1Excel

Partial Friend Class frmLayeredFracFlow
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "Local Variable Declarations"

    Public Event DocumentCountDecrease As WaterDrive.DocumentInterface.DocumentCountDecreaseEventHandler Implements WaterDrive.DocumentInterface.DocumentCountDecrease
    Public Event DocumentCountIncrease As WaterDrive.DocumentInterface.DocumentCountIncreaseEventHandler Implements WaterDrive.DocumentInterface.DocumentCountIncrease

    Public Function FilePathAndOrName(ByVal pFilePathAndOrName As WaterDrive.DocumentInterface.FilePathAndOrNameEnum) As String Implements WaterDrive.DocumentInterface.FilePathAndOrName

    End Function

    Public ReadOnly Property IsDocumentSaved() As Boolean Implements WaterDrive.DocumentInterface.IsDocumentSaved
        Get

        End Get
    End Property

#End Region

#Region "Calculate Method"

    ''' <summary>
    ''' Validates inputs, sizes all per-layer arrays to NoLayers, and runs the layer method chosen
    ''' in cboLayerMethod (0 Heterogeneous, 1 Homogeneous, 2 Stiles, 3 Dykstra-Parsons); results are
    ''' read back from shared fields afterwards.
    ''' </summary>
    Private Sub Calc_RelPerm()

        'Purpose: This subroutine finds all needed variables required to
        '         calculate the fractional flow. Calculates fractiona flow
        '         when called by the main program.
        'Values used in the calculation
        '         Sr    -          Array holding all of the values for saturation
        '         krw   -          Array holding all of the values for relative permeability to water
        '         kro   -          Array holding all of the values for relative permeability to oil
        '         Porosity         Average Reservoirs porisity
        '         Permeability     Average reservoirs permeability
        '         SWC              Calculated average saturation remaining water

        TabChange_Layers()
        ' Starts as True; each failed input check sets it False just before Exit Sub, so after the
        ' call it tells whether the run reached the end.
        CalcSuccess = True
        'Sets MsgBox Variables
        Dim sMsg As String
        Dim R As Integer
        Dim MB_Style As MsgBoxStyle = MsgBoxStyle.Critical
        Dim MB_Msg As String = "Please input a value"

        'Finds the Application units selected from the combo box
        If Me.cboAppUnits.SelectedIndex = 1 Then
            ' Index 1 selects metric; any other index, including -1 when nothing is selected,
            ' falls back to oilfield.
            AppUnits = "Metric"
        Else
            AppUnits = "Oilfield"
        End If

        ' Calculate unsorted arrays for thickness, and perm
        ' This is needed since we may input permeability(md or ft) per thickness(m or ft)

        '********************
        'Error Check Routine
        '********************
        'Sets the Error Messages 
        If Me.txtMuo.Text <> "" Then
            ' Only emptiness is checked here; text that does not parse under styles and curC makes
            ' Double.Parse throw, and CalcSuccess stays True in that case.
            Muo = Double.Parse(Me.txtMuo.Text, styles, curC)
        Else
            sMsg = "Please input a value for " & Me.lblMuo.Text
            MsgBox(sMsg, MB_Style, MB_Msg)
            _Shared.ControlSetFocus(Me.txtMuo)
            CalcSuccess = False
            Exit Sub
        End If
        If Me.txtMuw.Text <> "" Then
            Muw = Double.Parse(Me.txtMuw.Text, styles, curC)
        Else
            sMsg = "Please input a value for " & Me.lblMuw.Text
            MsgBox(sMsg, MB_Style, MB_Msg)
            _Shared.ControlSetFocus(Me.txtMuw)
            CalcSuccess = False
            Exit Sub
        End If
        If Me.txtBo.Text <> "" Then
            Bo = Double.Parse(Me.txtBo.Text, styles, curC)
        Else
            sMsg = "Please input a value for " & Me.lblBo.Text
            MsgBox(sMsg, MB_Style, MB_Msg)
            _Shared.ControlSetFocus(Me.txtBo)
            CalcSuccess = False
            Exit Sub
        End If
        If Me.txtBw.Text <> "" Then
            Bw = Double.Parse(Me.txtBw.Text, styles, curC)
        Else
            sMsg = "Please input a value for " & Me.lblBw.Text
            MsgBox(sMsg, MB_Style, MB_Msg)
            _Shared.ControlSetFocus(Me.txtBw)
            CalcSuccess = False
            Exit Sub
        End If

        ' The four checks above run before this Erase, so an exit there leaves the previous run's
        ' arrays intact, while any later exit leaves them freshly sized and zeroed.
        Erase FloodNo, Mobility, AFact, LayerNoSRT, fwe, Sw, krw, kro, hPhi, hPerm, hSwc, hSor, SumhPhi, SumhPerm, SumhSwc, SumhSor, Sumh, hkro, hkrw, Sumhkro, Sumhkrw, SumhPhi2, SumhPerm2, hPhiSwc, SumPhiSwc, hPhiSor, SumPhiSor, SumPhiSwc2, GravNo, sLayerNo, sThickness, sPorosity, sPermeability, sSwc, sSor, skroep, skrwep, DeltaSw, Deltafw, DeltafwSw, Wid, AvgSw, Avgfw, Npd, fws

        ' ReDim without Preserve gives indices 0 to NoLayers, all zero; the layer loops start at
        ' 1, and element 0 serves as the zero base for running sums.
        ReDim FloodNo(NoLayers)
        ReDim Mobility(NoLayers)
        ReDim AFact(NoLayers)
        ReDim LayerNoSRT(NoLayers)
        ReDim fwe(NoLayers)
        ReDim Sw(NoLayers)
        ReDim krw(NoLayers)
        ReDim kro(NoLayers)
        ReDim hPhi(NoLayers)
        ReDim hPerm(NoLayers)
        ReDim hSwc(NoLayers)
        ReDim hSor(NoLayers)
        ReDim SumhPhi(NoLayers)
        ReDim SumhPerm(NoLayers)
        ReDim SumhSwc(NoLayers)
        ReDim SumhSor(NoLayers)
        ReDim Sumh(NoLayers)
        ReDim unSumh(NoLayers)
        ReDim unSumhPerm(NoLayers)
        ReDim hkro(NoLayers)
        ReDim hkrw(NoLayers)
        ReDim Sumhkro(NoLayers)
        ReDim Sumhkrw(NoLayers)
        ReDim SumhPhi2(NoLayers)
        ReDim SumhPerm2(NoLayers)
        ReDim hPhiSwc(NoLayers)
        ReDim SumPhiSwc(NoLayers)
        ReDim hPhiSor(NoLayers)
        ReDim SumPhiSor(NoLayers)
        ReDim SumPhiSwc2(NoLayers)
        ReDim GravNo(NoLayers)
        ReDim sLayerNo(NoLayers)
        ReDim sThickness(NoLayers)
        ReDim sPorosity(NoLayers)
        ReDim sPermeability(NoLayers)
        ReDim sSwc(NoLayers)
        ReDim sSor(NoLayers)
        ReDim skroep(NoLayers)
        ReDim skrwep(NoLayers)
        ReDim DeltaSw(NoLayers)
        ReDim Deltafw(NoLayers)
        ReDim DeltafwSw(NoLayers)
        ReDim Wid(NoLayers)
        ' These two get one element more than the other per-layer arrays.
        ReDim AvgSw(NoLayers + 1)
        ReDim Avgfw(NoLayers + 1)
        ReDim Npd(NoLayers)
        ReDim fws(NoLayers)

        ' init unsorted arrays
        For R = 1 To NoLayers
            ' The s-prefixed arrays are copies of the grid data; only sThickness changes, being
            ' divided by feettometre in metric mode.
            sLayerNo(R) = LayerNo(R)
            If AppUnits = "Oilfield" Then
                sThickness(R) = Thickness(R)
            Else
                sThickness(R) = Thickness(R) / feettometre
            End If
            sPorosity(R) = Porosity(R)
            sPermeability(R) = Permeability(R)
            sSwc(R) = Swc(R)
            sSor(R) = Sor(R)
            skroep(R) = kroep(R)
            skrwep(R) = krwep(R)
            ' Now sum the thickness and hPerm
            unSumh(R) = Thickness(R) + unSumh(R - 1)
            ' Running totals seeded by the zero in element 0 and built from Thickness as entered;
            ' for thicknesses 10 and 20 with permeabilities 100 and 50, unSumh is 10, 30 and
            ' unSumhPerm is 1000, 2000.
            unSumhPerm(R) = Thickness(R) * Permeability(R) + unSumhPerm(R - 1)
        Next R

        'Elements in the polynomial values are NumPolyPoints
        ReDim Poly_Npd(NumPolyPoints)
        ' Sized by NumPolyPoints rather than by layer count.
        ReDim Poly_fws(NumPolyPoints)

        'Checks which method has been selected (Heterogeneous or Homogeneous)
        If cboLayerMethod.SelectedIndex = 0 Or cboLayerMethod.SelectedIndex = 1 Then
            ' The densities, length, width and dip are required and read only for methods 0 and 1.
            If Me.txtOilDens.Text <> "" Then
                If OLDOilDensity = 0 Then
                    ' OLDOilDensity picks the divisor applied to the entered density; value 2
                    ' keeps it as typed, and a value outside 0 to 4 leaves OilDensity at whatever
                    ' it held before.
                    OilDensity = Double.Parse(Me.txtOilDens.Text, styles, curC) / 62.428
                ElseIf OLDOilDensity = 1 Then
                    OilDensity = Double.Parse(Me.txtOilDens.Text, styles, curC) / 1000
                ElseIf OLDOilDensity = 2 Then
                    OilDensity = Double.Parse(Me.txtOilDens.Text, styles, curC)
                ElseIf OLDOilDensity = 3 Then
                    OilDensity = Double.Parse(Me.txtOilDens.Text, styles, curC) / 0.00043352777777777774 / 1000
                ElseIf OLDOilDensity = 4 Then
                    OilDensity = Double.Parse(Me.txtOilDens.Text, styles, curC) / 0.0000980665 / 1000
                End If

            Else
                sMsg = "Please input a value for " & Me.lblOilDens.Text
                MsgBox(sMsg, MB_Style, MB_Msg)
                _Shared.ControlSetFocus(Me.txtOilDens)
                CalcSuccess = False
                Exit Sub
            End If
            If Me.txtWatDens.Text <> "" Then
                ' Same unit handling as the oil density, keyed on OLDWatDensity.
                If OLDWatDensity = 0 Then
                    WaterDensity = Double.Parse(Me.txtWatDens.Text, styles, curC) / 62.428
                ElseIf OLDWatDensity = 1 Then
                    WaterDensity = Double.Parse(Me.txtWatDens.Text, styles, curC) / 1000
                ElseIf OLDWatDensity = 2 Then
                    WaterDensity = Double.Parse(Me.txtWatDens.Text, styles, curC)
                ElseIf OLDWatDensity = 3 Then
                    WaterDensity = Double.Parse(Me.txtWatDens.Text, styles, curC) / 0.00043352777777777774 / 1000
                ElseIf OLDWatDensity = 4 Then
                    WaterDensity = Double.Parse(Me.txtWatDens.Text, styles, curC) / 0.0000980665 / 1000
                End If
            Else
                sMsg = "Please input a value for " & Me.lblWatDens.Text
                MsgBox(sMsg, MB_Style, MB_Msg)
                _Shared.ControlSetFocus(Me.txtWatDens)
                CalcSuccess = False
                Exit Sub
            End If
            If Me.txtLength.Text <> "" Then
                If AppUnits = "Oilfield" Then
                    ' In metric mode, length and width are divided by feettometre, the same
                    ' conversion applied to sThickness.
                    ResLength = Double.Parse(Me.txtLength.Text, styles, curC)
                Else
                    ResLength = Double.Parse(Me.txtLength.Text, styles, curC) / feettometre
                End If
            Else
                sMsg = "Please input a value for " & Me.lblLength.Text
                MsgBox(sMsg, MB_Style, MB_Msg)

                _Shared.ControlSetFocus(Me.txtLength)
                CalcSuccess = False
                Exit Sub
            End If
            If Me.txtWidth.Text <> "" Then
                If AppUnits = "Oilfield" Then
                    ResWidth = Double.Parse(Me.txtWidth.Text, styles, curC)
                Else
                    ResWidth = Double.Parse(Me.txtWidth.Text, styles, curC) / feettometre
                End If
            Else
                sMsg = "Please input a value for " & Me.lblWidth.Text
                MsgBox(sMsg, MB_Style, MB_Msg)
                _Shared.ControlSetFocus(Me.txtWidth)
                CalcSuccess = False
                Exit Sub
            End If
            If Me.txtDip.Text <> "" Then
                ' Dip is taken as entered, with no unit branch.
                Dip = Double.Parse(Me.txtDip.Text, styles, curC)
            Else
                sMsg = "Please input a value for " & Me.lblDip.Text
                MsgBox(sMsg, MB_Style, MB_Msg)
                _Shared.ControlSetFocus(Me.txtDip)
                CalcSuccess = False
                Exit Sub
            End If
            If Me.txtQi.Text <> "" Then
                If AppUnits = "Oilfield" Then
                    ' Metric rates are scaled by 1 / 0.158987; oilfield rates are used unchanged.
                    Qwi = Double.Parse(Me.txtQi.Text, styles, curC)
                Else
                    Qwi = Double.Parse(Me.txtQi.Text, styles, curC) * (1 / 0.158987)
                End If
            Else
                sMsg = "Please input a value for " & Me.lblQi.Text
                MsgBox(sMsg, MB_Style, MB_Msg)

                _Shared.ControlSetFocus(Me.txtQi)
                CalcSuccess = False
                Exit Sub
            End If

            ' Only indices 0 and 1 reach here, so index 1 is the only way into Calc_Homogeneous.
            If cboLayerMethod.SelectedIndex = 0 Then
                ' Heterogeneous
                Calc_Heterogeneous()
            Else
                ' Homogeneous
                Calc_Homogeneous()
            End If
        Else
            ' Methods 2 and 3 need only the injection rate beyond the viscosities and volume
            ' factors; ResLength, ResWidth and the densities are not reread, so the oil-in-place
            ' step below uses whatever values they already hold.
            If cboLayerMethod.SelectedIndex = 2 Then
                ' Stiles program 
                If Me.txtQi.Text <> "" Then
                    If AppUnits = "Oilfield" Then
                        Qwi = Double.Parse(Me.txtQi.Text, styles, curC)
                    Else
                        Qwi = Double.Parse(Me.txtQi.Text, styles, curC) * (1 / 0.158987)
                    End If
                Else
                    sMsg = "Please input a value for " & Me.lblQi.Text
                    MsgBox(sMsg, MB_Style, MB_Msg)
                    _Shared.ControlSetFocus(Me.txtQi)
                    CalcSuccess = False
                    Exit Sub
                End If
                ' Runs with Qwi parsed just above.
                Calc_Stiles()
            ElseIf cboLayerMethod.SelectedIndex = 3 Then
                ' Dykstra-Parsons program
                If Me.txtQi.Text <> "" Then
                    If AppUnits = "Oilfield" Then
                        Qwi = Double.Parse(Me.txtQi.Text, styles, curC)
                    Else
                        Qwi = Double.Parse(Me.txtQi.Text, styles, curC) * (1 / 0.158987)
                    End If
                Else
                    sMsg = "Please input a value for " & Me.lblQi.Text
                    MsgBox(sMsg, MB_Style, MB_Msg)
                    _Shared.ControlSetFocus(Me.txtQi)
                    CalcSuccess = False
                    Exit Sub
                End If
                ' An index outside 0 to 3 runs no method, yet the outputs below are still written
                ' and export is still enabled.
                Calc_Dykstra()
            End If

        End If

        'Prints out the answers to the correct text box location
        If AppUnits = "Oilfield" Then
            ' Sumh(NoLayers) is the last cumulative entry and so the total thickness; with
            ' NoLayers 0 it is element 0.
            Me.txthThickness.Text = Format(Sumh(NoLayers), "N4")
        Else
            Me.txthThickness.Text = Format(Sumh(NoLayers), "N4") * feettometre
        End If
        ' Porosity is shown with six decimals, permeability with two and the other averages with
        ' four.
        Me.txthPorosity.Text = Format(AvgPoro, "N6")
        Me.txthPermeability.Text = Format(AvgPerm, "N2")
        Me.txthSwc.Text = Format(AvgSwc, "N4")
        Me.txthSor.Text = Format(AvgSor, "N4")
        Me.txthEPkro.Text = Format(Avgkro, "N4")
        Me.txthEPkrw.Text = Format(Avgkrw, "N4")
        Me.txtMobility.Text = Format(AvgMobility, "N4")
        ' A gravity number of exactly zero is shown as well.
        Me.txtGravity.Text = Format(GravityNumber, "N4")
        ' Uses the total thickness with the averaged porosity and Swc, divided by Bo and then
        ' scaled by a unit-dependent factor.
        If AppUnits = "Oilfield" Then
            ' SectorSTOOIP = (Length * Width * Thickness * Porosity * (1 - Swc)) / Bo
            SectorSTOOIP = ResLength * ResWidth * Sumh(NoLayers) * AvgPoro * (1 - AvgSwc) / Bo * 0.17810759651600835
        Else
            SectorSTOOIP = ResLength * ResWidth * Sumh(NoLayers) * AvgPoro * (1 - AvgSwc) / Bo * 0.028316846591999994
        End If
        ' Shown in millions: a SectorSTOOIP of 2,500,000 displays as 2.5000.
        Me.txtSectorSTOOIP.Text = Format(SectorSTOOIP / 1000000, "N4")

        ' Update the rel perm grid based on calc results
        Grid_RelPerm(NoLayers)
        ' Updating the chart plot
        chartRelPerm_AddXY(NoLayers)

        ' Export is enabled only when the run reaches this point; early exits leave both buttons
        ' as they were.
        btnPDF.Enabled = True
        btnExcel.Enabled = True
    End Sub

#End Region

#Region "Grid Inits"

    ''' <summary>
    ''' Rebuilds the layer grid's layout: 8 columns, two-line captions, and read-only row numbers in
    ''' column 0.
    ''' </summary>
    Private Sub Init_Layers()
        Dim R As Integer
        'Layer Properties
        With gridLayerProps
            ' ClearFlags.All wipes content as well as styles, so callers must rewrite any data
            ' after this.
            .Clear(ClearFlags.All)
            .Cols.Count = 8
            ' Double-height header row, so each caption's vbCrLf line break shows its unit on a
            ' second line.
            .Rows(0).Height = 2 * .Rows.DefaultSize

            ' Setting the column captions
            .Cols(0).Caption = "Layer"
            If AppUnits = "Oilfield" Then
                .Cols(1).Caption = "Thickness" & vbCrLf & "[ft]"
            Else
                .Cols(1).Caption = "Thickness" & vbCrLf & "[m]"
            End If
            .Cols(2).Caption = "Porosity" & vbCrLf & "[fraction]"
            .Cols(3).Caption = "Permeability" & vbCrLf & "[mD]"
            .Cols(4).Caption = "Swc" & vbCrLf & "[fraction]"
            .Cols(5).Caption = "Sor" & vbCrLf & "[fraction]"
            .Cols(6).Caption = "kro" & vbCrLf & "[fraction]"
            .Cols(7).Caption = "krw" & vbCrLf & "[fraction]"

            ' Setting the array identifier
            For R = 1 To .Rows.Count - 1
                ' Numbers every data row, not just the filled ones, so column 0 is never blank;
                ' TabChange_Layers then relies on the other seven cells to find complete rows.
                gridLayerProps.Item(R, 0) = R
            Next R
            ' Layer numbers are generated here, so users cannot edit them.
            .Cols(0).AllowEditing = False
            For R = 0 To .Cols.Count - 1
                ' A width of -1 resets each column to the grid's default width.
                .Cols(R).Width = -1
                .Cols(R).TextAlignFixed = TextAlignEnum.CenterCenter
            Next R

        End With

    End Sub

    ''' <summary>
    ''' Writes the layer arrays back into the grid, which reverses what TabChange_Layers does.
    ''' </summary>
    Private Sub MoveGrid_Layers()
        ' Moves arrays to the grid and displays units
        Dim R As Integer = Nothing
        ' Content is cleared first, and Init_Layers then clears everything again and lays the grid
        ' out before the values go in.
        gridLayerProps.Clear(ClearFlags.Content)
        Init_Layers()

        If NoLayers > 0 Then
            For R = 1 To NoLayers
                ' Only thickness is formatted, with up to four decimals: 3.123456 becomes 3.1235
                ' and 12.5 stays 12.5.
                gridLayerProps.Item(R, 1) = Format(Thickness(R), "0.####")
                gridLayerProps.Item(R, 2) = Porosity(R)
                gridLayerProps.Item(R, 3) = Permeability(R)
                gridLayerProps.Item(R, 4) = Swc(R)
                gridLayerProps.Item(R, 5) = Sor(R)
                gridLayerProps.Item(R, 6) = kroep(R)
                gridLayerProps.Item(R, 7) = krwep(R)

            Next R
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Reads the grid into LayerNo, Thickness, Porosity, Permeability, Swc, Sor, kroep and krwep by
    ''' row index, and sets NoLayers.
    ''' </summary>
    Private Sub TabChange_Layers()

        ' Gets data from the grid on the form and place it into memory array
        Dim R As Integer

        ' NoLayers ends as the index of the last complete row in the unbroken run from row 1.
        ' Rows after a row with a blank cell are not counted.
        NoLayers = 0

        ' Layer Properties
        For R = 1 To gridLayerProps.Rows.Count - 1
            ' A row counts only if all eight cells are non-empty; a partly filled row is skipped
            ' entirely.
            If CStr(gridLayerProps.Item(R, 0)) <> "" And CStr(gridLayerProps.Item(R, 1)) <> "" And CStr(gridLayerProps.Item(R, 2)) <> "" And CStr(gridLayerProps.Item(R, 3)) <> "" And CStr(gridLayerProps.Item(R, 4)) <> "" And CStr(gridLayerProps.Item(R, 5)) <> "" And CStr(gridLayerProps.Item(R, 6)) <> "" And CStr(gridLayerProps.Item(R, 7)) <> "" Then


                If NoLayers = R - 1 Then
                    NoLayers = R
                End If

                ' Complete rows beyond a gap are still parsed into the arrays even though NoLayers
                ' does not reach them, so later loops that stop at NoLayers ignore them.
                LayerNo(R) = CInt(gridLayerProps.Item(R, 0))
                Thickness(R) = Double.Parse(CStr(gridLayerProps.Item(R, 1)))
                Porosity(R) = Double.Parse(CStr(gridLayerProps.Item(R, 2)))
                Permeability(R) = Double.Parse(CStr(gridLayerProps.Item(R, 3)))
                Swc(R) = Double.Parse(CStr(gridLayerProps.Item(R, 4)))
                Sor(R) = Double.Parse(CStr(gridLayerProps.Item(R, 5)))
                kroep(R) = Double.Parse(CStr(gridLayerProps.Item(R, 6)))
                krwep(R) = Double.Parse(CStr(gridLayerProps.Item(R, 7)))

            End If
        Next R

    End Sub

    ''' <summary>
    ''' Keeps the arrays and NoLayers in step with edits whenever focus leaves the grid.
    ''' </summary>
    Private Sub gridLayerProps_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridLayerProps.Leave
        TabChange_Layers()
    End Sub

    ''' <summary>
    ''' btnClose and btnExit both just close the form.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub
End Class
