' Runs the unit conversion form. On load it applies a visual style, colours the result boxes and
' fills nine pairs of unit lists: length, area, volume, mass, density, velocity, pressure,
' temperature and energy. A conversion runs when the user double-clicks either list of a pair, or
' presses the calculate button, which forwards to the same handler for the current tab. Each
' handler parses the input box with the shared styles and curC values. It then passes the two list
' indexes and the value to a conversion routine and writes the returned value into the matching
' result box. The indexes are the only unit information passed, so the item order in each list is
' the contract with those routines.
Imports DevComponents.DotNetBar

Partial Friend Class frmConvert
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "#DOCUMENT INTERFACE"

    Public Function FilePathAndOrName(ByVal pFilePathAndOrName As DocumentInterface.FilePathAndOrNameEnum) As String Implements DocumentInterface.FilePathAndOrName
    End Function

    Public ReadOnly Property IsDocumentSaved() As Boolean Implements DocumentInterface.IsDocumentSaved
        Get
        End Get
    End Property

#End Region

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs when the form first loads. The lists must be filled here before any conversion handler
    ''' reads SelectedIndex, because an empty ListBox reports -1.
    ''' </summary>
    Private Sub frmConvert_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '# APPLY VISUAL STYLE
        Select Case myVisualStyle
            ' A myVisualStyle string that matches none of these cases leaves StyleManager.Style as
            ' it already was. The "Windows7" case maps to the blue variant.
            Case "Office2007Blue"
                StyleManager.Style = eStyle.Office2007Blue
            Case "Office2007Silver"
                StyleManager.Style = eStyle.Office2007Silver
            Case "Office2007Black"
                StyleManager.Style = eStyle.Office2007Black
            Case "Office2010Blue"
                StyleManager.Style = eStyle.Office2010Blue
            Case "Office2010Silver"
                StyleManager.Style = eStyle.Office2010Silver
            Case "Office2010Black"
                StyleManager.Style = eStyle.Office2010Black
            Case "Windows7"
                StyleManager.Style = eStyle.Windows7Blue
        End Select

        '# BACKGROUND COLOR
        Dim cBkg As Color = My.Settings.ResultBoxColor
        ' Only the second box of each pair gets the settings colour; the handlers write their
        ' results there, which sets the output apart from the input boxes.
        txtLength2.BackColor = cBkg
        txtArea2.BackColor = cBkg
        txtVolume2.BackColor = cBkg
        txtMass2.BackColor = cBkg
        txtDensity2.BackColor = cBkg
        txtVelocity2.BackColor = cBkg
        txtPressure2.BackColor = cBkg
        txtTemp2.BackColor = cBkg
        txtEnergy2.BackColor = cBkg

        '# FILL LISTBOXES
        Fill_Listboxes()
    End Sub

    ''' <summary>
    ''' Appends items rather than replacing them, so a second call would give every list repeated
    ''' entries. It is called once, from frmConvert_Load.
    ''' </summary>
    Sub Fill_Listboxes()
        '# LENGTH
        With lstLength1
            ' Both lists in a pair carry the same items in the same order, so index n means the
            ' same unit on either side. Here mm is 0 and miles is 7, and inserting a unit
            ' renumbers every unit after it.
            .Items.Add("mm")
            .Items.Add("cm")
            .Items.Add("m")
            .Items.Add("km")
            .Items.Add("inches")
            .Items.Add("feet")
            .Items.Add("yards")
            .Items.Add("miles")
            ' With both lists starting at index 0, a conversion run before the user picks a unit
            ' goes from a unit to itself, here mm to mm.
            .SelectedIndex = 0
        End With
        With lstLength2
            .Items.Add("mm")
            .Items.Add("cm")
            .Items.Add("m")
            .Items.Add("km")
            .Items.Add("inches")
            .Items.Add("feet")
            .Items.Add("yards")
            .Items.Add("miles")
            .SelectedIndex = 0
        End With
        '# AREA
        With lstArea1
            ' Area codes run from 0 to 8, with Hectares at 3 and Acres at 7 placed among the
            ' squared units.
            .Items.Add("cm²")
            .Items.Add("m²")
            .Items.Add("km²")
            .Items.Add("Hectares")
            .Items.Add("in²")
            .Items.Add("ft²")
            .Items.Add("yards²")
            .Items.Add("Acres")
            .Items.Add("mile²")
            .SelectedIndex = 0
        End With
        With lstArea2
            .Items.Add("cm²")
            .Items.Add("m²")
            .Items.Add("km²")
            .Items.Add("Hectares")
            .Items.Add("in²")
            .Items.Add("ft²")
            .Items.Add("yards²")
            .Items.Add("Acres")
            .Items.Add("mile²")
            .SelectedIndex = 0
        End With
        '# VOLUME
        With lstVolume1
            ' Volume has ten codes, 0 to 9. Nm³ at 2 is a separate code from m³ at 1.
            .Items.Add("cm³")
            .Items.Add("m³")
            .Items.Add("Nm³")
            .Items.Add("Litres")
            .Items.Add("in³")
            .Items.Add("ft³")
            .Items.Add("yd³")
            .Items.Add("Acre-ft")
            .Items.Add("Gallons")
            .Items.Add("Barrels")
            .SelectedIndex = 0
        End With
        With lstVolume2
            .Items.Add("cm³")
            .Items.Add("m³")
            .Items.Add("Nm³")
            .Items.Add("Litres")
            .Items.Add("in³")
            .Items.Add("ft³")
            .Items.Add("yd³")
            .Items.Add("Acre-ft")
            .Items.Add("Gallons")
            .Items.Add("Barrels")
            .SelectedIndex = 0
        End With
        '# MASS
        With lstMass1
            ' The codes tonne (2) and ton (5) are distinct, so these entries must not be merged or
            ' reordered.
            .Items.Add("grams")
            .Items.Add("kg")
            .Items.Add("tonne")
            .Items.Add("ounces")
            .Items.Add("lb")
            .Items.Add("ton")
            .SelectedIndex = 0
        End With
        With lstMass2
            .Items.Add("grams")
            .Items.Add("kg")
            .Items.Add("tonne")
            .Items.Add("ounces")
            .Items.Add("lb")
            .Items.Add("ton")
            .SelectedIndex = 0
        End With
        '# DENSITY
        With lstDensity1
            .Items.Add("kg/m³")
            .Items.Add("g/cm³")
            .Items.Add("kg/L")
            .Items.Add("lb/gal")
            .Items.Add("lb/ft³")
            .Items.Add("SG")
            .SelectedIndex = 0
        End With
        With lstDensity2
            .Items.Add("kg/m³")
            .Items.Add("g/cm³")
            .Items.Add("kg/L")
            .Items.Add("lb/gal")
            .Items.Add("lb/ft³")
            .Items.Add("SG")
            .SelectedIndex = 0
        End With
        '# VELOCITY
        With lstVelocity1
            ' Velocity codes run from 0 to 7, ending with mph (6) and knots (7).
            .Items.Add("cm/s")
            .Items.Add("m/s")
            .Items.Add("m/min")
            .Items.Add("km/hr")
            .Items.Add("ft/s")
            .Items.Add("ft/min")
            .Items.Add("mph")
            .Items.Add("knots")
            .SelectedIndex = 0
        End With
        With lstVelocity2
            .Items.Add("cm/s")
            .Items.Add("m/s")
            .Items.Add("m/min")
            .Items.Add("km/hr")
            .Items.Add("ft/s")
            .Items.Add("ft/min")
            .Items.Add("mph")
            .Items.Add("knots")
            .SelectedIndex = 0
        End With
        '# PRESSURE
        With lstPressure1
            ' Pressure has seven codes, 0 to 6.
            .Items.Add("Atm")
            .Items.Add("Bar")
            .Items.Add("kPa")
            .Items.Add("kgf/cm²")
            .Items.Add("psi")
            .Items.Add("lbf/ft²")
            .Items.Add("tons/ft²")
            .SelectedIndex = 0
        End With
        With lstPressure2
            .Items.Add("Atm")
            .Items.Add("Bar")
            .Items.Add("kPa")
            .Items.Add("kgf/cm²")
            .Items.Add("psi")
            .Items.Add("lbf/ft²")
            .Items.Add("tons/ft²")
            .SelectedIndex = 0
        End With
        '# TEMPERATURE
        With lstTemp1
            ' Temperature codes are 0 to 3 in this order.
            .Items.Add("Celsius")
            .Items.Add("Fahrenheit")
            .Items.Add("Kelvin")
            .Items.Add("Rankin")
            .SelectedIndex = 0
        End With
        With lstTemp2
            .Items.Add("Celsius")
            .Items.Add("Fahrenheit")
            .Items.Add("Kelvin")
            .Items.Add("Rankin")
            .SelectedIndex = 0
        End With
        '# Energy
        With lstEnergy1
            ' Energy has four codes, from Btu (0) to kW.h (3).
            .Items.Add("Btu")
            .Items.Add("therm")
            .Items.Add("Joule")
            .Items.Add("kW.h")
            .SelectedIndex = 0
        End With
        With lstEnergy2
            .Items.Add("Btu")
            .Items.Add("therm")
            .Items.Add("Joule")
            .Items.Add("kW.h")
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' The branches map tab indexes 0 to 8 onto length, area, volume, mass, density, velocity,
    ''' pressure, temperature and energy. Moving a tab changes which handler the button calls, and
    ''' any other index does nothing.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        If tabConvert.SelectedTabIndex = 0 Then
            ' The handlers ignore sender and e, so the list passed here only fills the signature.
            ' The effect is the same as double-clicking either list of the pair.
            lstLength_DoubleClick(lstLength1, New System.EventArgs)
        ElseIf tabConvert.SelectedTabIndex = 1 Then
            lstArea_DoubleClick(lstArea1, New System.EventArgs)
        ElseIf tabConvert.SelectedTabIndex = 2 Then
            lstVolume_DoubleClick(lstVolume1, New System.EventArgs)
        ElseIf tabConvert.SelectedTabIndex = 3 Then
            lstMass_DoubleClick(lstMass1, New System.EventArgs)
        ElseIf tabConvert.SelectedTabIndex = 4 Then
            lstDensity_DoubleClick(lstDensity1, New System.EventArgs)
        ElseIf tabConvert.SelectedTabIndex = 5 Then
            lstVelocity_DoubleClick(lstVelocity1, New System.EventArgs)
        ElseIf tabConvert.SelectedTabIndex = 6 Then
            lstPressure_DoubleClick(lstPressure1, New System.EventArgs)
        ElseIf tabConvert.SelectedTabIndex = 7 Then
            lstTemp_DoubleClick(lstTemp1, New System.EventArgs)
        ElseIf tabConvert.SelectedTabIndex = 8 Then
            lstEnergy_DoubleClick(lstEnergy1, New System.EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Both lists of the pair are wired here, and the direction is always from the unit in list 1
    ''' to the unit in list 2, whichever list was clicked.
    ''' </summary>
    Private Sub lstLength_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstLength2.DoubleClick, lstLength1.DoubleClick
        ' Starts at 0. txtLength2 shows whatever dbl2 holds after Length returns, so Length has to
        ' deliver its result through this argument.
        Dim dbl2 As Double

        ' When txtLength1 is empty or not a number under styles and curC, this sub returns
        ' without converting and txtLength2 is left as it was. The list SelectedIndex values are
        ' passed straight through as unit codes.
        Dim dbl1 As Double
        If Not Double.TryParse(txtLength1.Text, styles, curC, dbl1) Then Exit Sub
        ' For example, text 10 with "feet" (5) in lstLength1 and "m" (2) in lstLength2 makes this
        ' call Length(5, 2, 10, dbl2).
        Call Length(lstLength1.SelectedIndex, lstLength2.SelectedIndex, dbl1, dbl2)
        ' The Double becomes text through Visual Basic's implicit conversion, which formats with
        ' the current culture. That culture may differ from curC, which was used for parsing.
        txtLength2.Text = dbl2
    End Sub

    ''' <summary>
    ''' Same flow as lstLength_DoubleClick. Empty or non-numeric txtArea1 text leaves txtArea2
    ''' as it was.
    ''' </summary>
    Private Sub lstArea_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstArea2.DoubleClick, lstArea1.DoubleClick
        Dim dbl2 As Double

        Dim dbl1 As Double
        If Not Double.TryParse(txtArea1.Text, styles, curC, dbl1) Then Exit Sub
        ' For example, converting Acres to Hectares passes codes 7 and 3.
        Call Area(lstArea1.SelectedIndex, lstArea2.SelectedIndex, dbl1, dbl2)
        txtArea2.Text = dbl2
    End Sub

    Private Sub lstVolume_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstVolume2.DoubleClick, lstVolume1.DoubleClick
        Dim dbl2 As Double

        Dim dbl1 As Double
        If Not Double.TryParse(txtVolume1.Text, styles, curC, dbl1) Then Exit Sub
        ' For example, a Gallons to Litres request passes codes 8 and 3.
        Call Volume(lstVolume1.SelectedIndex, lstVolume2.SelectedIndex, dbl1, dbl2)
        txtVolume2.Text = dbl2
    End Sub

    Private Sub lstMass_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstMass2.DoubleClick, lstMass1.DoubleClick
        Dim dbl2 As Double

        Dim dbl1 As Double
        If Not Double.TryParse(txtMass1.Text, styles, curC, dbl1) Then Exit Sub
        ' For example, lb to kg passes codes 4 and 1.
        Call Mass(lstMass1.SelectedIndex, lstMass2.SelectedIndex, dbl1, dbl2)
        txtMass2.Text = dbl2
    End Sub

    Private Sub lstDensity_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstDensity2.DoubleClick, lstDensity1.DoubleClick
        Dim dbl2 As Double

        Dim dbl1 As Double
        If Not Double.TryParse(txtDensity1.Text, styles, curC, dbl1) Then Exit Sub
        ' SG is passed as code 5 like any other density unit, so any special handling for it has
        ' to be in Density.
        Call Density(lstDensity1.SelectedIndex, lstDensity2.SelectedIndex, dbl1, dbl2)
        txtDensity2.Text = dbl2
    End Sub

    Private Sub lstVelocity_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstVelocity2.DoubleClick, lstVelocity1.DoubleClick
        Dim dbl2 As Double

        Dim dbl1 As Double
        If Not Double.TryParse(txtVelocity1.Text, styles, curC, dbl1) Then Exit Sub
        ' For example, mph to knots passes codes 6 and 7.
        Call Velocity(lstVelocity1.SelectedIndex, lstVelocity2.SelectedIndex, dbl1, dbl2)
        txtVelocity2.Text = dbl2
    End Sub

    Private Sub lstPressure_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPressure2.DoubleClick, lstPressure1.DoubleClick
        Dim dbl2 As Double

        Dim dbl1 As Double
        If Not Double.TryParse(txtPressure1.Text, styles, curC, dbl1) Then Exit Sub
        ' For example, psi to kPa passes codes 4 and 2.
        Call Pressure(lstPressure1.SelectedIndex, lstPressure2.SelectedIndex, dbl1, dbl2)
        txtPressure2.Text = dbl2
    End Sub

    Private Sub lstTemp_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTemp2.DoubleClick, lstTemp1.DoubleClick
        Dim dbl2 As Double

        Dim dbl1 As Double
        If Not Double.TryParse(txtTemp1.Text, styles, curC, dbl1) Then Exit Sub
        ' For example, Fahrenheit to Kelvin passes codes 1 and 2. As in the other handlers,
        ' txtTemp2 is updated only after a successful parse.
        Call Temperature(lstTemp1.SelectedIndex, lstTemp2.SelectedIndex, dbl1, dbl2)
        txtTemp2.Text = dbl2
    End Sub

    Private Sub lstEnergy_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstEnergy2.DoubleClick, lstEnergy1.DoubleClick
        Dim dbl2 As Double

        Dim dbl1 As Double
        If Not Double.TryParse(txtEnergy1.Text, styles, curC, dbl1) Then Exit Sub
        ' For example, kW.h to Btu passes codes 3 and 0, and the result replaces whatever
        ' txtEnergy2 held.
        Call Energy(lstEnergy1.SelectedIndex, lstEnergy2.SelectedIndex, dbl1, dbl2)
        txtEnergy2.Text = dbl2
    End Sub

End Class
