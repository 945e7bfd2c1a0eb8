' Runs the water-drive calculation for the form: btnCalculate_Click reads and converts every input
' box, builds a monthly date schedule, works out in-place oil, mobility, relative-permeability
' curves and water fractional flow, then calls Diffuse and Segregated. The parsed values are held
' in shared fields (AppUnits, OilDensity, Sw, kro, krw, fw, CalcDates and others), so the order of
' steps in the click handler matters. Later steps read what earlier steps stored.
' cboAppUnits_SelectedIndexChanged keeps AppUnits and the saved setting in line with the unit
' selector.
Imports C1.Win.C1FlexGrid
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices.Marshal
Imports System.ComponentModel


Partial Class frmHomoFracFlow
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Each required box is checked in a fixed order, and the first empty one stops the run. The
    ''' user is prompted, the answer is written back into the box and focus moves there, so the
    ''' button must be clicked again to go on. Non-numeric text makes Double.Parse throw.
    ''' </summary>
    Private Sub btnCalculate_Click(sender As System.Object, e As System.EventArgs) Handles btnCalculate.Click
        Dim Msg As String
        Dim MSGStyle As MsgBoxStyle = MsgBoxStyle.Critical
        Dim Title As String = "Please input a value"
        Dim i As Integer
        Dim iCycleCount As Integer

        ' Index 0 of the selector means oilfield units and any other index means metric. Lengths
        ' and rates below are converted to the oilfield basis when metric is chosen.
        If cboAppUnits.SelectedIndex = 0 Then
            AppUnits = "Oilfield"
        Else
            AppUnits = "Metric"
        End If

        ' OLDOilDensity gives the unit the text is in, and each branch scales it to the basis of
        ' index 2, which is taken as typed. An index outside 0 to 4 leaves OilDensity unchanged
        ' from any earlier run.
        If txtOilDens.Text <> "" Then
            If OLDOilDensity = 0 Then
                OilDensity = Double.Parse(txtOilDens.Text, styles, curC) / 62.428
            ElseIf OLDOilDensity = 1 Then
                OilDensity = Double.Parse(txtOilDens.Text, styles, curC) / 1000.0
            ElseIf OLDOilDensity = 2 Then
                OilDensity = Double.Parse(txtOilDens.Text, styles, curC)
            ElseIf OLDOilDensity = 3 Then
                OilDensity = Double.Parse(txtOilDens.Text, styles, curC) / (0.000433527777777777778) / 1000.0
            ElseIf OLDOilDensity = 4 Then
                OilDensity = Double.Parse(txtOilDens.Text, styles, curC) / (0.0000980665) / 1000.0
            End If
        Else
            Msg = "Please input a value for " & lblOilDens.Text
            txtOilDens.Text = InputBox(Msg, Title)
            ControlSetFocus(txtOilDens)
            Exit Sub
        End If

        ' Water density uses the same unit index scheme and divisors as oil density, so both end
        ' up on the same basis before their difference is used in the dip terms.
        If txtWatDens.Text <> "" Then
            If OLDWatDensity = 0 Then
                WaterDensity = Double.Parse(txtWatDens.Text, styles, curC) / 62.428
            ElseIf OLDWatDensity = 1 Then
                WaterDensity = Double.Parse(txtWatDens.Text, styles, curC) / 1000.0
            ElseIf OLDWatDensity = 2 Then
                WaterDensity = Double.Parse(txtWatDens.Text, styles, curC)
            ElseIf OLDWatDensity = 3 Then
                WaterDensity = Double.Parse(txtWatDens.Text, styles, curC) / (0.000433527777777777778) / 1000.0
            ElseIf OLDWatDensity = 4 Then
                WaterDensity = Double.Parse(txtWatDens.Text, styles, curC) / (0.0000980665) / 1000.0
            End If
        Else
            Msg = "Please input a value for " & lblWatDens.Text
            txtWatDens.Text = InputBox(Msg, Title)
            ControlSetFocus(txtWatDens)
            Exit Sub
        End If

        If txtUo.Text <> "" Then
            Muo = Double.Parse(txtUo.Text, styles, curC)
        Else
            Msg = "Please input a value for " & lblUo.Text
            txtUo.Text = InputBox(Msg, Title)
            ControlSetFocus(txtUo)
            Exit Sub
        End If
        If txtUw.Text <> "" Then
            Muw = Double.Parse(txtUw.Text, styles, curC)
        Else
            Msg = "Please input a value for " & lblUw.Text
            txtUw.Text = InputBox(Msg, Title)
            ControlSetFocus(txtUw)
            Exit Sub
        End If
        If txtBoi.Text <> "" Then
            Boi = Double.Parse(txtBoi.Text, styles, curC)
        Else
            Msg = "Please input a value for " & lblBoi.Text
            txtBoi.Text = InputBox(Msg, Title)
            ControlSetFocus(txtBoi)
            Exit Sub
        End If
        If txtBo.Text <> "" Then
            Bo = Double.Parse(txtBo.Text, styles, curC)
        Else
            Msg = "Please input a value for " & lblBo.Text
            txtBo.Text = InputBox(Msg, Title)
            ControlSetFocus(txtBo)
            Exit Sub
        End If
        If txtBw.Text <> "" Then
            Bw = Double.Parse(txtBw.Text, styles, curC)
        Else
            Msg = "Please input a value for " & lblBw.Text
            txtBw.Text = InputBox(Msg, Title)
            ControlSetFocus(txtBw)
            Exit Sub
        End If
        If txtkro.Text <> "" Then
            kroep = Double.Parse(txtkro.Text, styles, curC)
        Else
            Msg = "Please input a value for " & lblkro.Text
            txtkro.Text = InputBox(Msg, Title)
            ControlSetFocus(txtkro)
            Exit Sub
        End If
        If txtkrw.Text <> "" Then
            krwep = Double.Parse(txtkrw.Text, styles, curC)
        Else
            Msg = "Please input a value for " & lblkrw.Text
            txtkrw.Text = InputBox(Msg, Title)
            ControlSetFocus(txtkrw)
            Exit Sub
        End If
        If txtSwc.Text <> "" Then
            Swc = Double.Parse(txtSwc.Text, styles, curC)
        Else
            Msg = "Please input a value for " & lblSwc.Text
            txtSwc.Text = InputBox(Msg, Title)
            ControlSetFocus(txtSwc)
            Exit Sub
        End If
        If txtSor.Text <> "" Then
            Sor = Double.Parse(txtSor.Text, styles, curC)
        Else
            Msg = "Please input a value for " & lblSor.Text
            txtSor.Text = InputBox(Msg, Title)
            ControlSetFocus(txtSor)
            Exit Sub
        End If
        If txtPorosity.Text <> "" Then
            Porosity = Double.Parse(txtPorosity.Text, styles, curC)
        Else
            Msg = "Please input a value for " & lblPorosity.Text
            txtPorosity.Text = InputBox(Msg, Title)
            ControlSetFocus(txtPorosity)
            Exit Sub
        End If
        If txtPermeability.Text <> "" Then
            Permeability = Double.Parse(txtPermeability.Text, styles, curC)
        Else
            Msg = "Please input a value for " & lblPermeability.Text
            txtPermeability.Text = InputBox(Msg, Title)
            ControlSetFocus(txtPermeability)
            Exit Sub
        End If
        ' In metric mode, thickness, length and width are divided by feettometre. STOOIP, Qcrit
        ' and GravNo are therefore always computed on one length basis.
        If txtThickness.Text <> "" Then
            If AppUnits = "Oilfield" Then
                ResThickness = Double.Parse(txtThickness.Text, styles, curC)
            Else
                ResThickness = Double.Parse(txtThickness.Text, styles, curC) / feettometre
            End If
        Else
            Msg = "Please input a value for " & lblThickness.Text
            txtThickness.Text = InputBox(Msg, Title)
            ControlSetFocus(txtThickness)
            Exit Sub
        End If
        If txtLength.Text <> "" Then
            If AppUnits = "Oilfield" Then
                ResLength = Double.Parse(txtLength.Text, styles, curC)
            Else
                ResLength = Double.Parse(txtLength.Text, styles, curC) / feettometre
            End If
        Else
            Msg = "Please input a value for " & lblLength.Text
            txtLength.Text = InputBox(Msg, Title)
            ControlSetFocus(txtLength)
            Exit Sub
        End If

        If txtWidth.Text <> "" Then
            If AppUnits = "Oilfield" Then
                ResWidth = Double.Parse(txtWidth.Text, styles, curC)
            Else
                ResWidth = Double.Parse(txtWidth.Text, styles, curC) / feettometre
            End If
        Else
            Msg = "Please input a value for " & lblWidth.Text
            txtWidth.Text = InputBox(Msg, Title)
            ControlSetFocus(txtWidth)
            Exit Sub
        End If
        If txtDip.Text <> "" Then
            Dip = Double.Parse(txtDip.Text, styles, curC)
        Else
            Msg = "Please input a value for " & lblDip.Text
            txtDip.Text = InputBox(Msg, Title)
            ControlSetFocus(txtDip)
            Exit Sub
        End If

        If txtQi.Text <> "" Then
            If AppUnits = "Oilfield" Then
                Qwi = Double.Parse(txtQi.Text, styles, curC)
            Else
                ' A metric rate is multiplied by the same factor that STOOIP and Qcrit are divided
                ' by for display, so all internal rate arithmetic stays on one basis.
                Qwi = Double.Parse(txtQi.Text, styles, curC) * 6.2898104115282
            End If
        Else
            Msg = "Please input a value for " & lblQi.Text
            txtQi.Text = InputBox(Msg, Title)
            ControlSetFocus(txtQi)
            Exit Sub
        End If

        ' StartDate is set to the day after whatever FindEOPM returns for the picked date, while
        ' EndDate uses FindEOCM directly.
        If dtSStartDate.Text.Length > 0 And IsDate(dtSStartDate.Text) Then
            StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(dtSStartDate.Value))
        Else
            Msg = "Please input a value for " & lblStartDate.Text
            MsgBox(Msg, MSGStyle, Title)
            ControlSetFocus(dtSStartDate)
            Exit Sub
        End If
        If dtSEndDate.Text.Length > 0 And IsDate(dtSEndDate.Text) Then
            EndDate = FindEOCM(dtSEndDate.Value)
        Else
            Msg = "Please input a value for " & lblEndDate.Text
            MsgBox(Msg, MSGStyle, Title)
            ControlSetFocus(dtSEndDate)
            Exit Sub
        End If
        ReportFrequency = cboReport.SelectedIndex
        ' An equal or earlier end date is rejected before any array is sized, so the month count
        ' below is never negative.
        If DateTime.Compare(StartDate, EndDate) >= 0 Then
            Msg = "Please input an End Date that is later than the Start Date"
            MsgBox(Msg, MSGStyle, Title)
            ControlSetFocus(dtSEndDate)
            Exit Sub
        Else

            iCycleCount = 0
            ' The arrays get one slot per month counted by DateDiff plus one. Periods use indices
            ' from 1, and index 0 keeps its default of zero as the base for the running day total.
            ' For example, a DateDiff of 11 months sizes them to 0..12.
            ReDim CalcDates(DateDiff(DateInterval.Month, StartDate, EndDate) + 1)
            ReDim CalcDays(DateDiff(DateInterval.Month, StartDate, EndDate) + 1)
            ReDim CalcCumDays(DateDiff(DateInterval.Month, StartDate, EndDate) + 1)

            CalcDates(1) = StartDate

            Do
                iCycleCount = iCycleCount + 1
                ' Each period start is StartDate moved forward by whole months. CalcDays counts
                ' the days inclusive up to FindEOCM of that start, and CalcCumDays adds them to
                ' the previous total.
                CalcDates(iCycleCount) = DateAdd(DateInterval.Month, iCycleCount - 1, StartDate)
                CalcDays(iCycleCount) = DateDiff(DateInterval.Day, CalcDates(iCycleCount), FindEOCM(CalcDates(iCycleCount))) + 1
                CalcCumDays(iCycleCount) = CalcCumDays(iCycleCount - 1) + CalcDays(iCycleCount)

            Loop While DateTime.Compare(CalcDates(iCycleCount), DateAdd(DateInterval.Day, 1, FindEOPM(EndDate))) < 0

            ' The period count is taken from the array's upper bound, not from iCycleCount, so it
            ' equals the month difference plus one.
            NumCalcPeriods = CalcDays.GetUpperBound(0)

            ' Mobility is the water endpoint mobility over the oil endpoint mobility. For example,
            ' krwep 0.3, Muw 0.5, kroep 0.8 and Muo 2 give 0.6 / 0.4 = 1.5.
            Mobility = krwep / Muw / (kroep / Muo)
            ' The reservoir bulk volume, times porosity and (1 - Swc), divided by Boi, is scaled
            ' by the fixed factor and then by 10^6 before display.
            STOOIP = 7758.0 / 43560.0 * ResThickness * ResWidth * ResLength _
                * Porosity * (1.0 - Swc) / Boi / 1000000.0

            If AppUnits = "Oilfield" Then
                txtSTOOIP.Text = Format(STOOIP, "N4")
            Else
                txtSTOOIP.Text = Format(STOOIP / 6.2898104115282, "N4")
            End If
            txtMobility.Text = Format(Mobility, "N6")

            ' In Corey mode, a 100-point saturation table is generated from the endpoints and
            ' exponents. In table mode, the table values are kept and only checked against the
            ' endpoints.
            If RelPermInput = 1 Then    'Input Corey Exponents
                NoPoints = 100
                If txtCoreyNo.Text <> "" Then
                    CoreyNo = Double.Parse(txtCoreyNo.Text, styles, curC)
                Else
                    Msg = "Please input a value for " & lblCoreyNo.Text
                    txtCoreyNo.Text = InputBox(Msg, Title)
                    ControlSetFocus(txtCoreyNo)
                    Exit Sub
                End If

                If txtCoreyNw.Text <> "" Then
                    CoreyNw = Double.Parse(txtCoreyNw.Text, styles, curC)
                Else
                    Msg = "Please input a value for " & lblCoreyNw.Text
                    txtCoreyNw.Text = InputBox(Msg, Title)
                    ControlSetFocus(txtCoreyNw)
                    Exit Sub
                End If


                For i = 1 To NoPoints
                    ' Saturations are spaced evenly from Swc to 1 - Sor. With Swc 0.2 and Sor 0.2,
                    ' Sw(1) is 0.2, the step is 0.6/99 and Sw(100) is 0.8. This makes kro(1) equal
                    ' kroep, kro(100) equal 0, krw(1) equal 0 and krw(100) equal krwep.
                    Sw(i) = Swc + (1.0 - Sor - Swc) / (NoPoints - 1) * (i - 1)
                    kro(i) = kroep * ((1.0 - Sw(i) - Sor) / (1.0 - Swc - Sor)) ^ CoreyNo
                    krw(i) = krwep * ((Sw(i) - Swc) / (1.0 - Swc - Sor)) ^ CoreyNw
                Next i

            ElseIf RelPermInput = 2 Then    'Input Saturation & Relative Permeabilities

                Leave_RelPermGrid()

                Title = "Please check relative permeability values"

                ' The checks mirror the Corey endpoints: the first row's kro and the last row's
                ' krw must exactly equal the typed endpoint values, otherwise the run stops with
                ' focus on that box.
                If (kro(1) <> kroep) Then
                    Msg = "Input kro endpoint value [" & kroep _
                            & "] does not match first table entry value [" & kro(1) & "]"
                    MsgBox(Msg, MSGStyle, Title)
                    ControlSetFocus(txtkro)
                    Exit Sub
                End If
                If (krw(NoPoints) <> krwep) Then
                    Msg = "Input krw endpoint value [" & krwep _
                            & "] does not match last table entry value [" & krw(NoPoints) & "]"
                    MsgBox(Msg, MSGStyle, Title)
                    ControlSetFocus(txtkrw)
                    Exit Sub
                End If

            End If

            ' The chart is fed in both input modes, after the table is final and before fractional
            ' flow is derived from it.
            chartRelPerm_AddXY(NoPoints)

            If Dip = 0 Then
                For i = 1 To NoPoints
                    ' Where krw is zero, fw is set to zero directly, because the formula divides
                    ' by krw.
                    If krw(i) = 0 Then
                        fw(i) = 0.0
                    Else
                        ' For example, Muw 0.5, Muo 2, krw 0.2 and kro 0.4 give 0.5/0.2*0.4/2 =
                        ' 0.5, so fw = 1/1.5 = 0.667.
                        fw(i) = 1.0 / (1.0 + Muw / krw(i) * kro(i) / Muo)
                    End If
                Next i
            Else
                For i = 1 To NoPoints
                    If krw(i) = 0 Then
                        fw(i) = 0.0
                    Else
                        ' The level-reservoir fraction is multiplied by (1 minus a gravity term).
                        ' That term grows with sin(Dip), the density difference, permeability, kro
                        ' and the flow cross-section, and shrinks with Qwi and Muo. With Dip 0,
                        ' the sine is 0 and this equals the level formula.
                        fw(i) = (1.0 - 0.0004886 * (Permeability * kro(i) _
                               * ResThickness * ResWidth * (WaterDensity - OilDensity) _
                               * Math.Sin(Dip * (Math.PI / 180.0))) / (Qwi * Muo)) _
                               / (1.0 + Muw / krw(i) * kro(i) / Muo)
                    End If
                Next i
            End If

            ' Diffuse is called only after every fw entry has been filled for the current inputs.
            Call Diffuse()

            ' Qcrit and GravNo share the same gravity numerator. Qcrit divides it by Muw times
            ' (Mobility - 1), and GravNo divides it by Muw times the injection rate. Both are zero
            ' when Dip is zero.
            Qcrit = 0.00049 * Permeability * krwep * ResThickness * ResWidth _
                    * (WaterDensity - OilDensity) * Math.Sin(Dip * (Math.PI / 180.0)) / (Muw * (Mobility - 1.0))

            GravNo = 0.00049 * Permeability * krwep * ResThickness * ResWidth _
                    * (WaterDensity - OilDensity) * Math.Sin(Dip * (Math.PI / 180.0)) / (Muw * Qwi)

            If AppUnits = "Oilfield" Then
                txtCritRate.Text = Format(Qcrit, "N4")
            Else
                txtCritRate.Text = Format(Qcrit / 6.2898104115282, "N4")
            End If
            txtGravity.Text = Format(GravNo, "N6")

            ' Segregated runs after Qcrit and GravNo have been stored and shown.
            Call Segregated()

            ' Export buttons are enabled only when the handler reaches this point. Any earlier
            ' exit leaves them as they were.
            btnPDF.Enabled = True
            btnExcel.Enabled = True

        End If

    End Sub

    Public Function FilePathAndOrName(ByVal pFilePathAndOrName As DocumentInterface.FilePathAndOrNameEnum) As String Implements DocumentInterface.FilePathAndOrName

    End Function

    Public ReadOnly Property IsDocumentSaved() As Boolean Implements DocumentInterface.IsDocumentSaved
        Get

        End Get
    End Property

    Private Sub cboAppUnits_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAppUnits.SelectedIndexChanged
        ' The extra AppUnits check skips the unit conversion when the selector is set to the unit
        ' already in use. Otherwise the new choice is saved to settings and HomoFracUnits is
        ' applied once.
        If cboAppUnits.SelectedIndex = 0 And AppUnits <> "Oilfield" Then
            AppUnits = "Oilfield"
            My.Settings.AppUnits = AppUnits
            HomoFracUnits(AppUnits)
        ElseIf cboAppUnits.SelectedIndex = 1 And AppUnits <> "Metric" Then
            AppUnits = "Metric"
            My.Settings.AppUnits = AppUnits
            HomoFracUnits(AppUnits)
        End If
    End Sub

End Class
