''' <summary>
''' Reads eight reservoir inputs from text boxes, turns them into a recovery factor with a single
''' power-law formula, and shows it as a percentage in lblRF. The click handler parses each box in a
''' fixed order and stops at the first bad entry, so the formula runs only once every value has
''' parsed. The Load handler only sets the result label's background colour from the application
''' settings.
''' </summary>
Public Class frmRF
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Captured once when the form is created, so every TryParse below follows that culture's
    ''' decimal and group separators, even if the thread culture changes later.
    ''' </summary>
    Dim curC As Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture

    ''' <summary>
    ''' Checks the boxes in this order and stops at the first empty or unreadable one, moving focus there.
    ''' </summary>
    Private Sub btnCalculatePI_Click(sender As System.Object, e As System.EventArgs) Handles btnCalculatePI.Click
        ' Each of these stays zero until its own box parses, but an early Exit Sub means the
        ' formula never sees an unparsed value.
        Dim k, Poro, Sw, Pa, Bo, Uo, Uw As Double
        Dim RgeMsg As String
        ' Holds the initial pressure read from txtPi, not the circle constant.
        Dim pi As Double
        ' The caption and Critical style are shared by every empty-box and bad-number message in
        ' this handler.
        Dim RgeCaption As String = "Please input a value"
        Dim RgeBtn As MsgBoxStyle = MsgBoxStyle.Critical

        'k
        If txtk.Text <> "" Then
            Dim kTest As Double
            ' An empty box or text that fails to parse stops the calculation. The same holds for
            ' every field below.
            If Not Double.TryParse(txtk.Text, AllNumberStyles, curC, kTest) Then
                MsgBox("Please input a valid number for Permeability", RgeBtn, RgeCaption)
                ControlSetFocus(txtk)
                Exit Sub
            End If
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
            If Not Double.TryParse(txtPoro.Text, AllNumberStyles, curC, PoroTest) Then
                MsgBox("Please input a valid number for Porosity", RgeBtn, RgeCaption)
                ControlSetFocus(txtPoro)
                Exit Sub
            End If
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
            If Not Double.TryParse(txtSw.Text, AllNumberStyles, curC, SwTest) Then
                MsgBox("Please input a valid number for Water Saturation", RgeBtn, RgeCaption)
                ControlSetFocus(txtSw)
                Exit Sub
            End If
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
            If Not Double.TryParse(txtPa.Text, AllNumberStyles, curC, PaTest) Then
                MsgBox("Please input a valid number for Abandonment Pressure", RgeBtn, RgeCaption)
                ControlSetFocus(txtPa)
                Exit Sub
            End If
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
            If Not Double.TryParse(txtPi.Text, AllNumberStyles, curC, PiTest) Then
                MsgBox("Please input a valid number for Initial Pressure", RgeBtn, RgeCaption)
                ControlSetFocus(txtPi)
                Exit Sub
            End If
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
            If Not Double.TryParse(txtBo.Text, AllNumberStyles, curC, BoTest) Then
                MsgBox("Please input a valid number for Oil FVF Bo", RgeBtn, RgeCaption)
                ControlSetFocus(txtBo)
                Exit Sub
            End If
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
            If Not Double.TryParse(txtUo.Text, AllNumberStyles, curC, UoTest) Then
                MsgBox("Please input a valid number for Oil Viscosity", RgeBtn, RgeCaption)
                ControlSetFocus(txtUo)
                Exit Sub
            End If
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
            If Not Double.TryParse(txtUw.Text, AllNumberStyles, curC, UwTest) Then
                MsgBox("Please input a valid number for Water Viscosity", RgeBtn, RgeCaption)
                ControlSetFocus(txtUw)
                Exit Sub
            End If
            Uw = UwTest
        Else
            RgeMsg = "Please input a value for Water Viscosity"
            MsgBox(RgeMsg, RgeBtn, RgeCaption)
            ControlSetFocus(txtUw)
            Exit Sub
        End If

        ' The result is 0.54898 times four power terms: porosity times oil saturation (1 - Sw)
        ' over Bo, k·Uw over 1000·Uo, Sw itself, and the pressure ratio pi/Pa. No range check is
        ' made, so zero or negative inputs reach the formula as they are. With Double arithmetic,
        ' Sw = 0 makes Sw ^ -0.1903 infinite rather than raising an error. A negative base under a
        ' fractional exponent gives NaN.
        Dim rf As Double = 0.54898 * ((Poro * (1 - Sw) / Bo) ^ 0.0422) * ((k * Uw / (1000 * Uo)) ^ 0.077) * (Sw ^ -0.1903) * ((pi / Pa) ^ -0.2159)

        ' The "%" format multiplies by 100 before rounding to three places, so rf = 0.34567 shows
        ' as "34.567%".
        lblRF.Text = Format(rf, "0.000%")

    End Sub

    Private Sub frmRF_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Applied on each load, so a changed ResultBoxColor setting shows the next time the form
        ' opens.
        lblRF.BackColor = My.Settings.ResultBoxColor
    End Sub
End Class
