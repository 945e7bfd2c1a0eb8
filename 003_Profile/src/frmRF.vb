Public Class frmRF
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Parsing follows the user's culture, so the decimal separator depends on regional settings.
    ''' </summary>
    Dim curC As Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture

    ''' <summary>
    ''' Checks the boxes in this order and stops at the first empty one, moving focus there.
    ''' </summary>
    Private Sub btnCalculatePI_Click(sender As System.Object, e As System.EventArgs) Handles btnCalculatePI.Click
        Dim k, Poro, Sw, Pa, Bo, Uo, Uw As Double
        Dim RgeMsg As String
        Dim pi As Double
        Dim RgeCaption As String = "Please input a value"
        Dim RgeBtn As MsgBoxStyle = MsgBoxStyle.Critical

        'k
        If txtk.Text <> "" Then
            Dim kTest As Double
            ' Only an empty box is rejected. Text that fails to parse leaves kTest at 0, and the
            ' calculation goes on with that zero. The same holds for every field below.
            Double.TryParse(txtk.Text, AllNumberStyles, curC, kTest)
            k = kTest
        Else
            RgeMsg = "Please input a value for Permeability"
            MsgBox(RgeMsg, RgeBtn, RgeCaption)
            ControlSetFocus(txtk)
            Exit Sub
        End If

        'Porosity
        If txtPoro.Text <> "" Then
            Dim PoroTest As Double
            Double.TryParse(txtPoro.Text, AllNumberStyles, curC, PoroTest)
            Poro = PoroTest
        Else
            RgeMsg = "Please input a value for Porosity"
            MsgBox(RgeMsg, RgeBtn, RgeCaption)
            ControlSetFocus(txtPoro)
            Exit Sub
        End If

        '  Initial water satn
        If txtSw.Text <> "" Then
            Dim SwTest As Double
            Double.TryParse(txtSw.Text, AllNumberStyles, curC, SwTest)
            Sw = SwTest
        Else
            RgeMsg = "Please input a value for Water Saturation"
            MsgBox(RgeMsg, RgeBtn, RgeCaption)
            ControlSetFocus(txtSw)
            Exit Sub
        End If


        'Pa
        If txtPa.Text <> "" Then
            Dim PaTest As Double
            Double.TryParse(txtPa.Text, AllNumberStyles, curC, PaTest)
            Pa = PaTest
        Else
            RgeMsg = "Please input a value for Abandonment Pressure"
            MsgBox(RgeMsg, RgeBtn, RgeCaption)
            ControlSetFocus(txtPa)
            Exit Sub
        End If

        'Pi
        If txtPi.Text <> "" Then
            Dim PiTest As Double
            Double.TryParse(txtPi.Text, AllNumberStyles, curC, PiTest)
            pi = PiTest
        Else
            RgeMsg = "Please input a value for Initial Pressure"
            MsgBox(RgeMsg, RgeBtn, RgeCaption)
            ControlSetFocus(txtPi)
            Exit Sub
        End If

        ' FVF OIL
        If txtBo.Text <> "" Then
            Dim BoTest As Double
            Double.TryParse(txtBo.Text, AllNumberStyles, curC, BoTest)
            Bo = BoTest
        Else
            RgeMsg = "Please input a value for Oil FVF Bo"
            MsgBox(RgeMsg, RgeBtn, RgeCaption)
            ControlSetFocus(txtBo)
            Exit Sub
        End If


        ' Oil Visocisty
        If txtUo.Text <> "" Then
            Dim UoTest As Double
            Double.TryParse(txtUo.Text, AllNumberStyles, curC, UoTest)
            Uo = UoTest
        Else
            RgeMsg = "Please input a value for Oil Viscosity"
            MsgBox(RgeMsg, RgeBtn, RgeCaption)
            ControlSetFocus(txtUo)
            Exit Sub
        End If

        ' Water Viscosity
        If txtUw.Text <> "" Then
            Dim UwTest As Double
            Double.TryParse(txtUw.Text, AllNumberStyles, curC, UwTest)
            Uw = UwTest
        Else
            RgeMsg = "Please input a value for Water Viscosity"
            MsgBox(RgeMsg, RgeBtn, RgeCaption)
            ControlSetFocus(txtUw)
            Exit Sub
        End If

        ' Sw must be a fraction, as it is used both as 1 - Sw and as a base. The pressure ratio is
        ' unitless. Double arithmetic never throws, so a zero Bo, Sw or Pa gives Infinity, NaN or
        ' 0 instead of an error.
        Dim rf As Double = 0.54898 * ((Poro * (1 - Sw) / Bo) ^ 0.0422) * ((k * Uw / (1000 * Uo)) ^ 0.077) * (Sw ^ -0.1903) * ((pi / Pa) ^ -0.2159)

        ' rf is a fraction, and the "%" format multiplies it by 100, so 0.35 shows as "35.000%".
        lblRF.Text = Format(rf, "0.000%")

    End Sub

    Private Sub frmRF_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim color As Color = My.Settings.ResultBoxColor
        lblRF.BackColor = color
    End Sub
End Class
