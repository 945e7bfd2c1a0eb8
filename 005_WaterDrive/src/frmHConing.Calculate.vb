Option Strict Off
Option Explicit On

Imports C1.C1Excel
Imports C1.C1Pdf

Imports C1.Win.C1FlexGrid
Imports System.Xml.XPath

Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles
Imports System.Drawing.Drawing2D

Partial Friend Class frmHConing
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        Dim BH, BN, BN2, Bhp, bn3, BN4 As Double
        Dim Br, BOR As Double
        Dim Beta, Te As Double
        Dim MsgText As String
        Dim Title As String = "Please input a value"
        Dim Style As MsgBoxStyle = MsgBoxStyle.Critical
        Dim DensityRatio, Tst2, Tst3, Tst4 As Double
        Dim Tst5, Tst6, Tst7, Tst8, Tst9, Tst10, Tst11, Tst12 As Double
        Dim OptHeightRatio As Double
        Dim BoundedDensityRatio As Double
        Dim i As Integer
        Dim Hstar As Double

        'Convert from customary, if necessary.
        If cboAppUnits.SelectedIndex = 0 Then
            AppUnits = "Oilfield"
        Else
            AppUnits = "Metric"
        End If

        'Convert oil zone thickness to oilfield units, if necessary
        If txtOilZone.Text <> "" Then
            If AppUnits = "Oilfield" Then
                Thickness = Double.Parse(txtOilZone.Text, styles, curC)
            Else
                ' 3.280839895013123 ft per metre. Every formula below expects feet, so 10 m is
                ' stored as 32.81 ft.
                Thickness = Double.Parse(txtOilZone.Text, styles, curC) * metretofeet
            End If
        Else
            MsgText = "Please input a value for " & lblOilZone.Text
            ' The typed answer is only written into the box; the calculation stops here, and
            ' Calculate has to be pressed again.
            txtOilZone.Text = InputBox(MsgText, Title)
            ControlSetFocus(txtOilZone)
            CalcSuccess = False
            Exit Sub
        End If

        'Convert gas-oil contact to oilfield units, if necessary
        If cboCalculate.SelectedIndex = 1 And txtGOC.Text <> "" Then
            If AppUnits = "Oilfield" Then
                GOCThickness = Double.Parse(txtGOC.Text, styles, curC)
            Else
                GOCThickness = Double.Parse(txtGOC.Text, styles, curC) * metretofeet
            End If
        ElseIf cboCalculate.SelectedIndex = 1 And txtGOC.Text = "" Then
            MsgText = "Please input a value for " & lblGOC.Text
            txtGOC.Text = InputBox(MsgText, Title)
            ControlSetFocus(txtGOC)
            CalcSuccess = False
            Exit Sub
        End If

        'Convert HOWC to oilfield units, if necessary
        If (cboCalculate.SelectedIndex = 0 Or cboCalculate.SelectedIndex = 2 Or cboCalculate.SelectedIndex = 5) And txtOWC.Text <> "" Then
            If AppUnits = "Oilfield" Then
                OWCThickness = Double.Parse(txtOWC.Text, styles, curC)
            Else
                OWCThickness = Double.Parse(txtOWC.Text, styles, curC) * metretofeet
            End If
        ElseIf (cboCalculate.SelectedIndex = 0 Or cboCalculate.SelectedIndex = 2 Or cboCalculate.SelectedIndex = 5) And txtOWC.Text = "" Then
            MsgText = "Please input a value for " & lblOWC.Text
            txtOWC.Text = InputBox(MsgText, Title)
            ControlSetFocus(txtOWC)
            CalcSuccess = False
            Exit Sub
        End If

        'Convert well length to oilfield units, if necessary
        If txtWellLength.Text <> "" Then
            If AppUnits = "Oilfield" Then
                WellLength = Double.Parse(txtWellLength.Text, styles, curC)
            Else
                WellLength = Double.Parse(txtWellLength.Text, styles, curC) * metretofeet
            End If
        Else
            MsgText = "Please input a value for " & lblWellLength.Text
            txtWellLength.Text = InputBox(MsgText, Title)
            ControlSetFocus(txtWellLength)
            CalcSuccess = False
            Exit Sub
        End If

        'Convert well radius to oilfield units, if necessary
        If (cboCalculate.SelectedIndex = 0 Or cboCalculate.SelectedIndex = 1) And txtWellRadius.Text <> "" Then
            If AppUnits = "Oilfield" Then
                WellRadius = Double.Parse(txtWellRadius.Text, styles, curC)
            Else
                WellRadius = Double.Parse(txtWellRadius.Text, styles, curC) * metretofeet
            End If
        ElseIf (cboCalculate.SelectedIndex = 0 Or cboCalculate.SelectedIndex = 1) And txtWellRadius.Text = "" Then
            MsgText = "Please input a value for " & lblWellRadius.Text
            txtWellRadius.Text = InputBox(MsgText, Title)
            ControlSetFocus(txtWellRadius)
            CalcSuccess = False
            Exit Sub
        End If

        'Convert Xe to oilfield units, if necessary
        If (cboCalculate.SelectedIndex = 0 Or cboCalculate.SelectedIndex = 1) And txtXe.Text <> "" Then
            If AppUnits = "Oilfield" Then
                Xe = Double.Parse(txtXe.Text, styles, curC)
            Else
                Xe = Double.Parse(txtXe.Text, styles, curC) * metretofeet
            End If
        ElseIf (cboCalculate.SelectedIndex = 0 Or cboCalculate.SelectedIndex = 1) And txtXe.Text = "" Then
            MsgText = "Please input a value for " & lblXe.Text
            txtXe.Text = InputBox(MsgText, Title)
            ControlSetFocus(txtXe)
            CalcSuccess = False
            Exit Sub
        End If

        'Convert Ye to oilfield units, if necessary
        If (cboCalculate.SelectedIndex = 0 Or cboCalculate.SelectedIndex = 1) And txtYe.Text <> "" Then
            If AppUnits = "Oilfield" Then
                Ye = Double.Parse(txtYe.Text, styles, curC)
            Else
                Ye = Double.Parse(txtYe.Text, styles, curC) * metretofeet
            End If
        ElseIf (cboCalculate.SelectedIndex = 0 Or cboCalculate.SelectedIndex = 1) And txtYe.Text = "" Then
            MsgText = "Please input a value for " & lblYe.Text
            txtYe.Text = InputBox(MsgText, Title)
            ControlSetFocus(txtYe)
            CalcSuccess = False
            Exit Sub
        End If

        'Assign radial permeability
        If txtRadPerm.Text <> "" Then
            kh = Double.Parse(txtRadPerm.Text, styles, curC)
            txtkh.Text = CStr(kh)
        Else
            MsgText = "Please input a value for " & lblRadPerm.Text
            txtRadPerm.Text = InputBox(MsgText, Title)
            ControlSetFocus(txtRadPerm)
            Exit Sub
        End If

        'Assign vertical permeability
        If txtVertPerm.Text <> "" Then
            kv = Double.Parse(txtVertPerm.Text, styles, curC)
            ' Minimum and Maximum are set before Value so that Value is checked against the new
            ' range. A kv below 1 lowers the minimum to kv.
            updnkv.Minimum = Math.Min(1, kv)
            updnkv.Maximum = kv * 100
            updnkv.Value = kv
        Else
            MsgText = "Please input a value for " & lblVertPerm.Text
            txtVertPerm.Text = InputBox(MsgText, Title)
            ControlSetFocus(txtVertPerm)
            Exit Sub
        End If

        'Convert oil density to g/cc
        If txtOilDens.Text <> "" Then
            ' OLDOilDensity selects the unit of the entered value. 62.428 lb/ft3 equals 1 g/cc, so
            ' 53 lb/ft3 becomes 0.849 g/cc. Any index outside 0 to 4 leaves Rhoo at its previous
            ' value.
            If OLDOilDensity = 0 Then   'lb/ft3
                Rhoo = Double.Parse(txtOilDens.Text, styles, curC) / 62.428 'FROM Lb/FT3 to g/cc
            ElseIf OLDOilDensity = 1 Then 'kg/m3
                Rhoo = Double.Parse(txtOilDens.Text, styles, curC) / 1000#  'from kg/m3 to g/cc
            ElseIf OLDOilDensity = 2 Then 'g/cc
                Rhoo = Double.Parse(txtOilDens.Text, styles, curC)
            ElseIf OLDOilDensity = 3 Then
                Rhoo = Double.Parse(txtOilDens.Text, styles, curC) / 0.00043352777777777774 / 1000#      'to g/cc
            ElseIf OLDOilDensity = 4 Then
                Rhoo = Double.Parse(txtOilDens.Text, styles, curC) / 9.80665E-05 / 1000#      'to g/cc
            End If
        Else
            MsgText = "Please input a value for " & lblOilDens.Text
            txtOilDens.Text = InputBox(MsgText, Title)
            ControlSetFocus(txtOilDens)
            Exit Sub
        End If

        'Convert water density to g/cc
        If cboCalculate.SelectedIndex = 0 Or cboCalculate.SelectedIndex = 2 Or cboCalculate.SelectedIndex = 4 Or cboCalculate.SelectedIndex = 5 Then
            If txtWatDens.Text <> "" Then
                If OLDWatDensity = 0 Then   'lb/ft3
                    Rhow = Double.Parse(txtWatDens.Text, styles, curC) / 62.428 'FROM Lb/FT3 to g/cc
                ElseIf OLDWatDensity = 1 Then 'kg/m3
                    Rhow = Double.Parse(txtWatDens.Text, styles, curC) / 1000#  'from kg/m3 to g/cc
                ElseIf OLDWatDensity = 2 Then 'g/cc
                    Rhow = Double.Parse(txtWatDens.Text, styles, curC)
                ElseIf OLDWatDensity = 3 Then
                    Rhow = Double.Parse(txtWatDens.Text, styles, curC) / 0.00043352777777777774 / 1000#      'to g/cc
                ElseIf OLDWatDensity = 4 Then
                    Rhow = Double.Parse(txtWatDens.Text, styles, curC) / 9.80665E-05 / 1000#      'to g/cc
                End If
            Else
                MsgText = "Please input a value for " & lblWatDens.Text
                txtWatDens.Text = InputBox(MsgText, Title)
                ControlSetFocus(txtWatDens)
                Exit Sub

            End If
        End If

        'Convert gas density to g/cc
        If cboCalculate.SelectedIndex = 1 Or cboCalculate.SelectedIndex = 3 Or cboCalculate.SelectedIndex = 4 Then
            If txtGasDens.Text <> "" Then
                If OLDGasDensity = 0 Then   'lb/ft3
                    Rhog = Double.Parse(txtGasDens.Text, styles, curC) / 62.428 'FROM Lb/FT3 to g/cc
                ElseIf OLDGasDensity = 1 Then 'kg/m3
                    Rhog = Double.Parse(txtGasDens.Text, styles, curC) / 1000#  'from kg/m3 to g/cc
                ElseIf OLDGasDensity = 2 Then 'g/cc
                    Rhog = Double.Parse(txtGasDens.Text, styles, curC)
                ElseIf OLDGasDensity = 3 Then
                    Rhog = Double.Parse(txtGasDens.Text, styles, curC) / 0.00043352777777777774 / 1000#      'to g/cc
                ElseIf OLDGasDensity = 4 Then
                    Rhog = Double.Parse(txtGasDens.Text, styles, curC) / 9.80665E-05 / 1000#      'to g/cc
                End If
            Else
                MsgText = "Please input a value for " & lblGasDens.Text
                txtGasDens.Text = InputBox(MsgText, Title)
                ControlSetFocus(txtGasDens)
                Exit Sub
            End If
        End If

        'Assign reservoir and flow data to variables
        If txtOilBo.Text <> "" Then
            Bo = Double.Parse(txtOilBo.Text, styles, curC)
        Else
            MsgText = "Please input a value for " & lblOilBo.Text
            txtOilBo.Text = InputBox(MsgText, Title)
            ControlSetFocus(txtOilBo)
            Exit Sub
        End If
        If txtOilUo.Text <> "" Then
            Muo = Double.Parse(txtOilUo.Text, styles, curC)
        Else
            MsgText = "Please input a value for " & lblOilUo.Text
            txtOilUo.Text = InputBox(MsgText, Title)
            ControlSetFocus(txtOilUo)
            Exit Sub
        End If
        ' Porosity, saturations and oil rate are only read for modes 2 to 5.
        If cboCalculate.SelectedIndex > 1 And txtPoro.Text <> "" Then   'We no longer need the following values for the HOWC option, but do for BT
            Poro = Double.Parse(txtPoro.Text, styles, curC)
        ElseIf cboCalculate.SelectedIndex > 1 And txtPoro.Text = "" Then
            MsgText = "Please input a value for " & lblPoro.Text
            txtPoro.Text = InputBox(MsgText, Title)
            ControlSetFocus(txtPoro)
            CalcSuccess = False
            Exit Sub
        End If
        If cboCalculate.SelectedIndex > 1 And txtSwc.Text <> "" Then
            Swc = Double.Parse(txtSwc.Text, styles, curC)
        ElseIf cboCalculate.SelectedIndex > 1 And txtSwc.Text = "" Then
            MsgText = "Please input a value for " & lblSwc.Text
            txtSwc.Text = InputBox(MsgText, Title)
            ControlSetFocus(txtSwc)
            CalcSuccess = False
            Exit Sub
        End If
        If cboCalculate.SelectedIndex > 1 And txtSor.Text <> "" Then
            Sor = Double.Parse(txtSor.Text, styles, curC)
        ElseIf cboCalculate.SelectedIndex > 1 And txtSor.Text = "" Then
            MsgText = "Please input a value for " & lblSor.Text
            txtSor.Text = InputBox(MsgText, Title)
            ControlSetFocus(txtSor)
            CalcSuccess = False
            Exit Sub
        End If
        If cboCalculate.SelectedIndex > 1 And txtOilFlowRate.Text <> "" Then
            OilRate = Double.Parse(txtOilFlowRate.Text, styles, curC)
        ElseIf cboCalculate.SelectedIndex > 1 And txtOilFlowRate.Text = "" Then
            MsgText = "Please input a value for " & lblOilFlowRate.Text
            txtOilFlowRate.Text = InputBox(MsgText, Title)
            ControlSetFocus(txtOilFlowRate)
            CalcSuccess = False
            Exit Sub

        End If

        ' This is set only after every common input has parsed; mode 5 can still reset it to
        ' False.
        CalcSuccess = True

        ' Modes: 0 critical water rates, 1 critical gas rates, 2 breakthrough above the OWC, 3
        ' breakthrough below the GOC, 4 gas coning and optimum height, 5 variable oil rim with
        ' water cut over time.
        If cboCalculate.SelectedIndex = 0 Then 'Calculate Critical Water rates - horizontal well above OWC. There are 4 possible rates
            'Assign Variables
            BH = Xe * Ye
            ' Br is the radius of a circle with the same area as the Xe by Ye drainage rectangle.
            ' Example: 2000 ft by 2000 ft gives sqrt(4,000,000 / pi) = 1128 ft.
            Br = Math.Sqrt(BH / Math.PI)
            ' BN is never smaller than WellLength / 2, so WellLength / (2 * BN) stays at or below
            ' 1 and the square root on the next line stays real. Example: WellLength 1000 ft and
            ' Br 1128 ft give (2*1128/1000)^4 = 25.9, then sqrt(0.25 + 25.9) = 5.114, then
            ' sqrt(5.614) = 2.369, so BN = 500 * 2.369 = 1185 ft.
            BN = (WellLength / 2) * Math.Sqrt(0.5 + Math.Sqrt(0.25 + (((2 * Br) / WellLength) ^ 4)))
            ' Bhp appears inside Log(Br / Bhp) in the first rate, so Br must exceed Bhp for that
            ' rate to come out positive. A WellRadius of zero divides by zero here.
            Bhp = Br * (WellLength / (2 * BN)) / ((1 + Math.Sqrt(1 - (WellLength / (2 * BN)) ^ 2)) * ((Thickness / (2 * WellRadius)) ^ (Thickness / WellLength)))
            'This is modified - there is no Bo in Pirson equation
            Oil_criticalrate(1) = 0.001535 * (Rhow - Rhoo) * kh * (Thickness ^ 2 - (Thickness - OWCThickness) ^ 2) / (Muo * Bo * Math.Log(Br / Bhp)) 'Pirson like Meyer-Garder
            ' Ye / 2 is used as the half-width of the drainage area in this and the next two
            ' rates.
            Oil_criticalrate(2) = 0.0004888 * (kh * (Rhow - Rhoo) * OWCThickness ^ 2 * WellLength) / (Muo * Bo * Ye) * (1 - (OWCThickness / (Ye / 2)) ^ 2 * (1 / 24)) 'Giger - fully penetrating well
            Beta = (Ye / 2) / (OWCThickness) * Math.Sqrt(kv / kh)
            ' BN2 is a quadratic in Beta; at Beta = 0 it equals 3.962.
            BN2 = 3.9624955 + 0.0616438 * Beta - 0.000504 * (Beta ^ 2)
            Oil_criticalrate(3) = 0.0004888 * ((WellLength * BN2) / (Ye / 2)) * (Rhow - Rhoo) * (kh * OWCThickness ^ 2) / (Muo * Bo)
            Oil_criticalrate(4) = 0.0004888 * (kh * (Rhow - Rhoo) * (OWCThickness ^ 2 * WellLength)) / (Muo * Bo * ((Ye / 2) + Math.Sqrt(((Ye / 2) ^ 2) + Thickness ^ 2 / 3))) 'fully penetrating well


            If AppUnits = "Oilfield" Then
                txtCritRate1.Text = Format(Oil_criticalrate(1), "N4")
                txtCritRate2.Text = Format(Oil_criticalrate(2), "N4")
                txtCritRate3.Text = Format(Oil_criticalrate(3), "N4")
                txtCritRate4.Text = Format(Oil_criticalrate(4), "N4")
            Else
                ' 0.158987304 m3 per barrel. The rates are always computed in oilfield units, and
                ' only the display is converted: 100 bbl/d shows as 15.8987 m3/d.
                txtCritRate1.Text = Format(Oil_criticalrate(1) * 0.15898730400000016, "N4")
                txtCritRate2.Text = Format(Oil_criticalrate(2) * 0.15898730400000016, "N4")
                txtCritRate3.Text = Format(Oil_criticalrate(3) * 0.15898730400000016, "N4")
                txtCritRate4.Text = Format(Oil_criticalrate(4) * 0.15898730400000016, "N4")
            End If

        ElseIf cboCalculate.SelectedIndex = 1 Then 'Calculate Critical Gas rates - horizontal well below GOC. There are 4 possible rates
            'Assign Variables
            BH = Xe * Ye
            Br = Math.Sqrt(BH / Math.PI)
            BN = (WellLength / 2) * Math.Sqrt(0.5 + Math.Sqrt(0.25 + (((2 * Br) / WellLength) ^ 4)))
            Bhp = Br * (WellLength / (2 * BN)) / ((1 + Math.Sqrt(1 - (WellLength / (2 * BN)) ^ 2)) * ((Thickness / (2 * WellRadius)) ^ (Thickness / WellLength)))
            'This is modified - there is no Bo in Pirson equation
            Oil_criticalrate(1) = 0.001535 * (Rhoo - Rhog) * kh * ((Thickness ^ 2) - ((Thickness - GOCThickness) ^ 2)) / (Muo * Bo * Math.Log(Br / Bhp)) 'Pirson like Meyer-Garder
            Oil_criticalrate(2) = 0.0004888 * (kh * (Rhoo - Rhog) * (GOCThickness ^ 2) * WellLength) / (Muo * Bo * Ye) * (1 - ((GOCThickness / (Ye / 2)) ^ 2) * (1 / 24)) 'Giger - fully penetrating well
            Beta = ((Ye / 2) / GOCThickness) * Math.Sqrt(kv / kh)
            BN2 = 3.9624955 + 0.0616438 * Beta - 0.000504 * (Beta ^ 2)
            Oil_criticalrate(3) = 0.0004888 * ((WellLength * BN2) / (Ye / 2)) * (Rhoo - Rhog) * (kh * (GOCThickness ^ 2)) / (Muo * Bo)
            Oil_criticalrate(4) = 0.0004888 * (kh * (Rhoo - Rhog) * ((GOCThickness ^ 2) * WellLength)) / (Muo * Bo * ((Ye / 2) + Math.Sqrt(((Ye / 2) ^ 2) + Thickness ^ 2 / 3))) 'fully penetrating well

            If AppUnits = "Oilfield" Then
                txtCritRate1.Text = Format(Oil_criticalrate(1), "N4")
                txtCritRate2.Text = Format(Oil_criticalrate(2), "N4")
                txtCritRate3.Text = Format(Oil_criticalrate(3), "N4")
                txtCritRate4.Text = Format(Oil_criticalrate(4), "N4")
            Else
                txtCritRate1.Text = Format(Oil_criticalrate(1) * 0.15898730400000016, "N4")
                txtCritRate2.Text = Format(Oil_criticalrate(2) * 0.15898730400000016, "N4")
                txtCritRate3.Text = Format(Oil_criticalrate(3) * 0.15898730400000016, "N4")
                txtCritRate4.Text = Format(Oil_criticalrate(4) * 0.15898730400000016, "N4")
            End If

        ElseIf cboCalculate.SelectedIndex = 2 Then 'Calculate Breakthrough time - above OWC
            'Assign Input Variables
            Beta = WellLength / (2 * Thickness) * Math.Sqrt(kv / kh)
            Te = OWCThickness / Thickness
            Tst6 = Poro * (1 - Sor - Swc)
            Tst5 = Math.Log10(Beta)
            'check for out of bounds and reset to boundary
            If Te < 0.25 Then
                Tst7 = 0.25
            ElseIf Te > 1 Then
                Tst7 = 1
            Else
                Tst7 = Te
            End If
            ' SPLIE2 fills z_val2 with second derivatives on the 4 x 41 table. It has to run
            ' before SPLIN2, which reads z_val2.
            SPLIE2(x_val, y_val, z_val, 4, 41, z_val2)
            'Interpolate
            SPLIN2(x_val, y_val, z_val, z_val2, 4, 41, Tst7, Tst5, Tst4)
            'Take antilog
            Tst8 = 10 ^ Tst4
            'Calculate the breakthrough time - oil in barrels
            tBT(1) = Tst6 * (Thickness ^ 3) * Tst8 / (5.615 * OilRate * Bo) * (kh / kv)
            'Fill breakthrough time - oil in barrels textboxes with value
            txtTimeBT1.Text = Format(tBT(1), "N4")
            txtTimeBT3.Text = Format(tBT(1), "N4")
            'Calculate the breakthrough time - water in barrels
            BOR = 20333.66 * Muo * Bo * OilRate / (WellLength * Thickness * (Rhow - Rhoo) * 62.428 * Math.Sqrt(kv * kh))
            'Calculate the breakthrough time - water in barrels
            If BOR > 0.4 Then
                ' Br is reused here as a dimensionless time ratio; it no longer holds the drainage
                ' radius.
                Br = 1 - ((3 * (BOR) - 1) * Math.Log(3 * (BOR) / ((3 * (BOR)) - 1)))
            Else
                Br = 1 / (6 * (BOR))
            End If
            tBT(2) = 22758.528 * Thickness * Poro * Muo * Br / (kv * (Rhow - Rhoo) * 62.428)
            'Fill breakthrough time - water textboxes with value
            txtTimeBT2.Text = Format(tBT(2), "N4")
            'Fill Breakthrough time in Looks textboxes with value
            txtTimeBT4.Text = Format(tBT(2), "N4")

        ElseIf cboCalculate.SelectedIndex = 3 Then 'Calculate Breakthrough time - below GOC

            'Clear breakthrough time - oil in barrels textboxes
            txtTimeBT1.Text = ""
            txtTimeBT3.Text = ""
            'Calculate the breakthrough time - gas in barrels
            'First calculate BOR time
            BOR = 20333.66 * Muo * Bo * OilRate / (WellLength * Thickness * (Rhoo - Rhog) * 62.428 * Math.Sqrt(kv * kh))
            'calculate time ratio based on BOR
            If BOR > 0.4 Then
                Tst7 = 1 - ((3 * (BOR) - 1) * Math.Log(3 * (BOR) / ((3 * (BOR)) - 1)))
            Else
                Tst7 = 1 / (6 * (BOR))
            End If
            'calculate breakthrough time
            tBT(2) = 22758.528 * Thickness * Poro * Muo * Tst7 / (kv * (Rhoo - Rhog) * 62.428)
            'Fill breakthrough time textboxes with value
            txtTimeBT2.Text = Format(tBT(2), "N4")
            'Fill Breakthrough time in Looks textboxes with value
            txtTimeBT4.Text = Format(tBT(2), "N4")

        ElseIf cboCalculate.SelectedIndex = 4 Then 'Calculate Critical Gas coning rates and breakthrough times

            'Calculate the breakthrough time - gas in barrels
            'First calculate BOR time
            BOR = 20333.66 * Muo * Bo * OilRate / (WellLength * Thickness * (Rhoo - Rhog) * 62.428 * Math.Sqrt(kv * kh))

            ' This is the ratio of the water-oil to the oil-gas density difference. It is clamped
            ' to 0.2 to 2 so that RATINT is never asked to extrapolate beyond its 10 points.
            DensityRatio = (Rhow - Rhoo) / (Rhoo - Rhog)
            'check for out of bounds and reset to boundary
            If DensityRatio < 0.2 Then
                BoundedDensityRatio = 0.2
            ElseIf DensityRatio > 2 Then
                BoundedDensityRatio = 2
            Else
                BoundedDensityRatio = DensityRatio
            End If

            'Interpolate polynomial coefficients with RATINT
            'Since x-values are unequaly spaced, use RATINT which is Stoer and Bulrich equal weights algorithm. 
            RATINT(DensD, C0, 10, BoundedDensityRatio, Tst2, Tst9)
            RATINT(DensD, C1a, 10, BoundedDensityRatio, Tst4, Tst9)
            RATINT(DensD, C2, 10, BoundedDensityRatio, Tst6, Tst9)
            RATINT(DensD, C3, 10, BoundedDensityRatio, Tst8, Tst9)

            'Calculate polynomial regression equation
            Tst5 = Math.Log(BOR)
            ' The breakthrough time ratio is the exponential of a cubic in ln(BOR). Its
            ' coefficients depend on the density ratio.
            Br = Math.Exp(Tst2 + Tst4 * (Tst5) + Tst6 * (Tst5 ^ 2) + Tst8 * (Tst5 ^ 3))
            'Calculate the breakthrough time - gas in days
            'Note: Caution BT from Papatzacos is in barrels NOT mscf

            tBT(2) = 22758.528 * Thickness * Poro * Muo * Br / (kv * (Rhoo - Rhog) * 62.428)
            'Clear breakthrough time - oil in barrels textboxes
            txtTimeBT1.Text = ""
            txtTimeBT3.Text = ""
            'Fill breakthrough time - oil in mscf textboxes with value
            txtTimeBT2.Text = Format(tBT(2), "N4")
            txtTimeBT4.Text = Format(tBT(2), "N4")

            'Calculate the Critical Gas Coning rate

            'Interpolate polynomial coefficients with RATINT
            'Since x-values are unequaly spaced, use RATINT which is Stoer and Bulrich equal weights algorithm. 
            RATINT(DensD, C0B, 10, BoundedDensityRatio, Tst10, Tst9)
            RATINT(DensD, C1B, 10, BoundedDensityRatio, Tst11, Tst9)
            RATINT(DensD, C2B, 10, BoundedDensityRatio, Tst3, Tst9)
            RATINT(DensD, C3B, 10, BoundedDensityRatio, Tst12, Tst9)

            'Calculate polynomial regression equation
            OptHeightRatio = Tst10 + Tst11 * Tst5 + Tst3 * (Tst5 ^ 2) + Tst12 * (Tst5 ^ 3)


            'Calculate the optimum cresting height
            Hstar = Thickness * OptHeightRatio

            'Fill Optimum cresting height or critical coning rate in Looks textboxes with value
            If AppUnits = "Oilfield" Then
                txtOptHeight.Text = Format(Hstar, "N4")
            Else
                txtOptHeight.Text = Format(Hstar * feettometre, "N4")
            End If

        ElseIf cboCalculate.SelectedIndex = 5 Then 'Calculate Breakthrough time and rates for variable oil rim thickness case

            '--------------------------------------Calculate Breakthrough time - above OWC
            'Assign Input Variables
            Beta = WellLength / (2 * Thickness) * Math.Sqrt(kv / kh)
            Te = OWCThickness / Thickness
            Tst6 = Poro * (1 - Sor - Swc)
            Tst5 = Math.Log10(Beta)
            'check for out of bounds and reset to boundary
            If Te < 0.25 Then
                Tst7 = 0.25
            ElseIf Te > 1 Then
                Tst7 = 1
            Else
                Tst7 = Te
            End If
            SPLIE2(x_val, y_val, z_val, 4, 41, z_val2)
            'Interpolate
            SPLIN2(x_val, y_val, z_val, z_val2, 4, 41, Tst7, Tst5, Tst4)
            'Take antilog
            Tst8 = 10 ^ Tst4
            'Calculate the breakthrough time - oil in barrels
            tBT(1) = Tst6 * (Thickness ^ 3) * Tst8 / (5.615 * OilRate * Bo) * (kh / kv)
            'Fill breakthrough time - oil in barrels textboxes with value
            txtTimeBT1.Text = Format(tBT(1), "N4")
            txtTimeBT3.Text = Format(tBT(1), "N4")
            'Calculate the breakthrough time - water in barrels
            BOR = 20333.66 * Muo * Bo * OilRate / (WellLength * Thickness * (Rhow - Rhoo) * 62.428 * Math.Sqrt(kv * kh))
            'Calculate the breakthrough time - water in barrels
            If BOR > 0.4 Then
                Br = 1 - ((3 * (BOR) - 1) * Math.Log(3 * (BOR) / ((3 * (BOR)) - 1)))
            Else
                Br = 1 / (6 * (BOR))
            End If
            tBT(2) = 22758.528 * Thickness * Poro * Muo * Br / (kv * (Rhow - Rhoo) * 62.428)
            'Fill breakthrough time - water textboxes with value
            txtTimeBT2.Text = Format(tBT(2), "N4")
            'Fill Breakthrough time in Looks textboxes with value
            txtTimeBT4.Text = Format(tBT(2), "N4")


            '--------------------------Calculate Critical Water Rates with water zone in play

            'Assign water zone thickness
            If txtWaterZone.Text <> "" Then
                WaterThick = Double.Parse(txtWaterZone.Text, styles, curC)
            Else
                MsgText = "Please input a value for " & lblWaterZone.Text
                ' In this mode a missing value is only reported, not requested, so the field has
                ' to be filled on the form.
                MsgBox(MsgText, Style, Title)
                ControlSetFocus(txtWaterZone)
                CalcSuccess = False
                Exit Sub
            End If

            'Assign EPkro
            If txtEPkro.Text <> "" Then
                EPkro = Double.Parse(txtEPkro.Text, styles, curC)
            Else
                MsgText = "Please input a value for " & lblEPkro.Text
                MsgBox(MsgText, Style, Title)
                ControlSetFocus(txtEPkro)
                CalcSuccess = False
                Exit Sub
            End If

            'Assign EPkrw
            If txtEPkrw.Text <> "" Then
                EPkrw = Double.Parse(txtEPkrw.Text, styles, curC)
            Else
                MsgText = "Please input a value for " & lblEPkrw.Text
                MsgBox(MsgText, Style, Title)
                ControlSetFocus(txtEPkrw)
                CalcSuccess = False
                Exit Sub
            End If

            'Assign Bw
            If txtWaterBw.Text <> "" Then
                Bw = Double.Parse(txtWaterBw.Text, styles, curC)
            Else
                MsgText = "Please input a value for " & lblWaterBw.Text
                MsgBox(MsgText, Style, Title)
                ControlSetFocus(txtWaterBw)
                CalcSuccess = False
                Exit Sub
            End If

            'Assign Muw
            If txtWaterUw.Text <> "" Then
                Muw = Double.Parse(txtWaterUw.Text, styles, curC)
            Else
                MsgText = "Please input a value for " & lblWaterUw.Text
                MsgBox(MsgText, Style, Title)
                ControlSetFocus(txtWaterUw)
                CalcSuccess = False
                Exit Sub
            End If

            ' BN3 is the end-point mobility ratio of water to oil. BN4 lies between 0 and 1 for
            ' positive inputs. Example: WaterThick 50 and BN3 2 with Bw/Bo*Thickness 50 give BN4 =
            ' 100/150 = 0.667.
            BN3 = (EPkrw / Muw) / (EPkro / Muo)
            BN4 = WaterThick * BN3 / (WaterThick * BN3 + (Bw / Bo * Thickness))

            'Set up array of critical rates for user-specified times
            For i = 1 To 15
                ' Points 1 to 15 are spaced evenly from 0.56 (i = 1) to 1.0 (i = 15). Points 16 to
                ' 40 run from 1.188 up to 5.7 (i = 40), so timeRatio, timeOzkan, timePapa and
                ' fwcalc must all hold index 40.
                timeRatio(i) = 0.56 + 0.44 * (i - 1) / 14
            Next
            For i = 16 To 40
                timeRatio(i) = 1 + ((i - 15) / 25 * 4.7)
            Next

            'calculate the array of critical water coning rates and critical time value
            For i = 1 To 40
                'calculate the array of critical time values
                timeOzkan(i) = timeRatio(i) * tBT(1)
                timePapa(i) = timeRatio(i) * tBT(2)

                'if the time ratio is less than 0.56 then time is less than breakthrough and Wd (used for HOWC) is equal to zero.
                'if the time ratio is between 0.56 and 5.7 then we use the oscillating equation for Wd
                'if the time ratio is greater than 5.7 then Wd is equal to Av
                If timeRatio(i) <= 0.56 Then
                    fwcalc(i) = 0
                ElseIf timeRatio(i) >= 0.56 And timeRatio(i) <= 5.7 Then
                    fwcalc(i) = BN4 * ((0.94 * Math.Log10(timeRatio(i))) + 0.24)
                ElseIf timeRatio(i) > 5.7 Then
                    fwcalc(i) = BN4
                End If
            Next

            ' The grid and chart are filled only in mode 5, after the fwcalc and time arrays are
            ' complete.
            GridFill()
            chartMain_AddXY()

        End If

        ' Export is enabled after any mode that reaches this point.
        btnPDF.Enabled = True
        btnExcel.Enabled = True
    End Sub

End Class
