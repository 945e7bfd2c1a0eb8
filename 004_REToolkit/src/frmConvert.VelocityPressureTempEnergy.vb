' Converts a number between units of velocity, pressure, temperature and energy, where each method
' takes integer codes for the source and target units. Each method writes the answer into its
' ByRef Convert argument instead of returning it. Velocity, Pressure and Energy give each unit a
' factor measured against one base unit whose factor is 1, then compute the input times the target
' factor divided by the source factor. Temperature uses offset formulas instead, because its
' scales do not share a zero point. The methods keep no state between calls and need no call
' order.
Partial Friend Class frmConvert
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface
#Region "Main"
    ''' <summary>
    ''' The outer Select is on ConvertTo and picks the multiplier; the inner Select is on
    ''' ConvertFrom and picks the divisor. m/min (case 2) is the base unit with factor 1, and each
    ''' other factor is how many of that unit make one m/min. Any code outside 0 to 6, negatives
    ''' included, falls to Case Else on either side and is handled as knots. The codes are never
    ''' checked and never raise an exception.
    ''' </summary>
    Public Sub Velocity(ByVal ConvertFrom As Integer, ByVal ConvertTo As Integer, ByVal ConvertNum1 As Double, ByRef [Convert] As Double)
        ' Every branch follows Convert = ConvertNum1 * targetFactor / sourceFactor. Adding a unit
        ' means adding one outer Case and one inner Case in every block, with the same factor in
        ' each place.
        Select Case ConvertTo
            Case 0 'cm/s
                Select Case ConvertFrom
                    Case 0 'cm/s
                        ' Same-unit branches multiply and divide by the same factor, so they give
                        ' the input back, up to floating-point rounding.
                        [Convert] = (ConvertNum1 * 1.6666666666666667) / 1.6666666666666667
                    Case 1 'm/s
                        ' Worked example: 1 m/s to cm/s is 1 * 1.6666666666666667 /
                        ' 0.016666666666666666 = 100.
                        [Convert] = (ConvertNum1 * 1.6666666666666667) / 0.016666666666666666
                    Case 2 'm/min
                        [Convert] = (ConvertNum1 * 1.6666666666666667) / 1
                    Case 3 'km/hr
                        [Convert] = (ConvertNum1 * 1.6666666666666667) / 0.06
                    Case 4 'ft/s
                        [Convert] = (ConvertNum1 * 1.6666666666666667) / 0.054680664916885384
                    Case 5  'ft/min
                        [Convert] = (ConvertNum1 * 1.6666666666666667) / 3.280839895013123
                    Case 6 'mph
                        [Convert] = (ConvertNum1 * 1.6666666666666667) / 0.03728227153424003
                    ' The inner Case Else likewise treats source code 7, and every source code
                    ' outside 0 to 6, as knots.
                    Case Else 'knots
                        [Convert] = (ConvertNum1 * 1.6666666666666667) / 0.032397408207343416
                End Select
            Case 1 'm/s
                Select Case ConvertFrom
                    Case 0 'cm/s
                        [Convert] = (ConvertNum1 * 0.016666666666666666) / 1.6666666666666667
                    Case 1 'm/s
                        [Convert] = (ConvertNum1 * 0.016666666666666666) / 0.016666666666666666
                    Case 2 'm/min
                        [Convert] = (ConvertNum1 * 0.016666666666666666) / 1
                    Case 3 'km/hr
                        ' Worked example: 1 m/s to km/hr is 1 * 0.06 / 0.016666666666666666 = 3.6.
                        [Convert] = (ConvertNum1 * 0.016666666666666666) / 0.06
                    Case 4 'ft/s
                        [Convert] = (ConvertNum1 * 0.016666666666666666) / 0.054680664916885384
                    Case 5  'ft/min
                        [Convert] = (ConvertNum1 * 0.016666666666666666) / 3.280839895013123
                    Case 6 'mph
                        [Convert] = (ConvertNum1 * 0.016666666666666666) / 0.03728227153424003
                    Case Else 'knots
                        [Convert] = (ConvertNum1 * 0.016666666666666666) / 0.032397408207343416
                End Select
            ' With the base unit as target the multiplier is 1, so each line only divides by the
            ' source factor; for example, 6 km/hr gives 6 / 0.06 = 100 m/min.
            Case 2 'm/min
                Select Case ConvertFrom
                    Case 0 'cm/s
                        [Convert] = (ConvertNum1 * 1) / 1.6666666666666667
                    Case 1 'm/s
                        [Convert] = (ConvertNum1 * 1) / 0.016666666666666666
                    Case 2 'm/min
                        [Convert] = (ConvertNum1 * 1) / 1
                    Case 3 'km/hr
                        [Convert] = (ConvertNum1 * 1) / 0.06
                    Case 4 'ft/s
                        [Convert] = (ConvertNum1 * 1) / 0.054680664916885384
                    Case 5  'ft/min
                        [Convert] = (ConvertNum1 * 1) / 3.280839895013123
                    Case 6 'mph
                        [Convert] = (ConvertNum1 * 1) / 0.03728227153424003
                    Case Else 'knots
                        [Convert] = (ConvertNum1 * 1) / 0.032397408207343416
                End Select
            Case 3 'km/hr
                Select Case ConvertFrom
                    Case 0 'cm/s
                        [Convert] = (ConvertNum1 * 0.06) / 1.6666666666666667
                    Case 1 'm/s
                        [Convert] = (ConvertNum1 * 0.06) / 0.016666666666666666
                    Case 2 'm/min
                        [Convert] = (ConvertNum1 * 0.06) / 1
                    Case 3 'km/hr
                        [Convert] = (ConvertNum1 * 0.06) / 0.06
                    Case 4 'ft/s
                        [Convert] = (ConvertNum1 * 0.06) / 0.054680664916885384
                    Case 5  'ft/min
                        [Convert] = (ConvertNum1 * 0.06) / 3.280839895013123
                    Case 6 'mph
                        [Convert] = (ConvertNum1 * 0.06) / 0.03728227153424003
                    Case Else 'knots
                        [Convert] = (ConvertNum1 * 0.06) / 0.032397408207343416
                End Select
            Case 4 'ft/s
                Select Case ConvertFrom
                    Case 0 'cm/s
                        [Convert] = (ConvertNum1 * 0.054680664916885384) / 1.6666666666666667
                    Case 1 'm/s
                        [Convert] = (ConvertNum1 * 0.054680664916885384) / 0.016666666666666666
                    Case 2 'm/min
                        [Convert] = (ConvertNum1 * 0.054680664916885384) / 1
                    Case 3 'km/hr
                        [Convert] = (ConvertNum1 * 0.054680664916885384) / 0.06
                    Case 4 'ft/s
                        [Convert] = (ConvertNum1 * 0.054680664916885384) / 0.054680664916885384
                    Case 5  'ft/min
                        ' Worked example: 60 ft/min gives 60 * 0.054680664916885384 /
                        ' 3.280839895013123 = 1 ft/s, because the two factors differ by a ratio of
                        ' sixty.
                        [Convert] = (ConvertNum1 * 0.054680664916885384) / 3.280839895013123
                    Case 6 'mph
                        [Convert] = (ConvertNum1 * 0.054680664916885384) / 0.03728227153424003
                    Case Else 'knots
                        [Convert] = (ConvertNum1 * 0.054680664916885384) / 0.032397408207343416
                End Select
            Case 5 'ft/min
                Select Case ConvertFrom
                    Case 0 'cm/s
                        [Convert] = (ConvertNum1 * (3.280839895013123)) / 1.6666666666666667
                    Case 1 'm/s
                        [Convert] = (ConvertNum1 * (3.280839895013123)) / 0.016666666666666666
                    Case 2 'm/min
                        [Convert] = (ConvertNum1 * (3.280839895013123)) / 1
                    Case 3 'km/hr
                        [Convert] = (ConvertNum1 * (3.280839895013123)) / 0.06
                    Case 4 'ft/s
                        [Convert] = (ConvertNum1 * (3.280839895013123)) / 0.054680664916885384
                    Case 5  'ft/min
                        [Convert] = (ConvertNum1 * (3.280839895013123)) / 3.280839895013123
                    Case 6 'mph
                        [Convert] = (ConvertNum1 * (3.280839895013123)) / 0.03728227153424003
                    Case Else 'knots
                        [Convert] = (ConvertNum1 * (3.280839895013123)) / 0.032397408207343416
                End Select
            Case 6 'mph
                Select Case ConvertFrom
                    Case 0 'cm/s
                        [Convert] = (ConvertNum1 * (0.03728227153424003)) / 1.6666666666666667
                    Case 1 'm/s
                        ' Worked example: 1 m/s to mph is 1 * 0.03728227153424003 /
                        ' 0.016666666666666666, about 2.237.
                        [Convert] = (ConvertNum1 * (0.03728227153424003)) / 0.016666666666666666
                    Case 2 'm/min
                        [Convert] = (ConvertNum1 * (0.03728227153424003)) / 1
                    Case 3 'km/hr
                        [Convert] = (ConvertNum1 * (0.03728227153424003)) / 0.06
                    Case 4 'ft/s
                        [Convert] = (ConvertNum1 * (0.03728227153424003)) / 0.054680664916885384
                    Case 5  'ft/min
                        [Convert] = (ConvertNum1 * (0.03728227153424003)) / 3.280839895013123
                    Case 6 'mph
                        [Convert] = (ConvertNum1 * (0.03728227153424003)) / 0.03728227153424003
                    Case Else 'knots
                        [Convert] = (ConvertNum1 * (0.03728227153424003)) / 0.032397408207343416
                End Select
            ' This Case Else catches target code 7 and also every code above 7 or below 0, so a
            ' bad ConvertTo still gives a knots result and never leaves Convert untouched.
            Case Else 'knots

                Select Case ConvertFrom
                    Case 0 'cm/s
                        [Convert] = (ConvertNum1 * (0.032397408207343416)) / 1.6666666666666667
                    Case 1 'm/s
                        ' Worked example: 1 m/s to knots is 1 * 0.032397408207343416 /
                        ' 0.016666666666666666, about 1.944.
                        [Convert] = (ConvertNum1 * (0.032397408207343416)) / 0.016666666666666666
                    Case 2 'm/min
                        [Convert] = (ConvertNum1 * (0.032397408207343416)) / 1
                    Case 3 'km/hr
                        [Convert] = (ConvertNum1 * (0.032397408207343416)) / 0.06
                    Case 4 'ft/s
                        [Convert] = (ConvertNum1 * (0.032397408207343416)) / 0.054680664916885384
                    Case 5  'ft/min
                        [Convert] = (ConvertNum1 * (0.032397408207343416)) / 3.280839895013123
                    Case 6 'mph
                        [Convert] = (ConvertNum1 * (0.032397408207343416)) / 0.03728227153424003
                    Case Else 'knots
                        [Convert] = (ConvertNum1 * (0.032397408207343416)) / 0.032397408207343416
                End Select
        End Select
    End Sub
    'ConvertTo Values
    '0-cm/s, 1-m/s, 2-m/min, 3-km/hr, 4-ft/s, 5-ft/min, 6-mph
    '7-knots
    Public Sub Pressure(ByVal ConvertFrom As Integer, ByVal ConvertTo As Integer, ByVal ConvertNum1 As Double, ByRef [Convert] As Double)
        ' Same factor scheme as Velocity, with kPa (case 2) at factor 1. The outer Select
        ' is on ConvertTo and the inner on ConvertFrom. Any ConvertTo or ConvertFrom outside 0 to
        ' 5, including negatives, is treated as case 6, tons/ft².
        Select Case ConvertTo
            ' Target Atm multiplies by 0.009869232667160128, the number of Atm in one kPa.
            Case 0 'Atm
                Select Case ConvertFrom
                    Case 0 'Atm
                        [Convert] = (ConvertNum1 * 0.009869232667160128) / 0.009869232667160128
                    Case 1 'Bar
                        [Convert] = (ConvertNum1 * 0.009869232667160128) / 0.01
                    Case 2 'kPa
                        [Convert] = (ConvertNum1 * 0.009869232667160128) / 1
                    Case 3 'kgf/cm²
                        [Convert] = (ConvertNum1 * 0.009869232667160128) / 0.010197162129779282
                    Case 4 'psi
                        ' Worked example: 14.6959 psi to Atm is 14.6959 * 0.009869232667160128 /
                        ' 0.1450377438972831, about 1.
                        [Convert] = (ConvertNum1 * 0.009869232667160128) / 0.1450377438972831
                    Case 5  'lbf/ft²
                        [Convert] = (ConvertNum1 * 0.009869232667160128) / 20.885434224572595
                    Case Else 'tons/ft²
                        [Convert] = (ConvertNum1 * 0.009869232667160128) / 0.010442773600668337
                End Select
            Case 1 'Bar
                Select Case ConvertFrom
                    Case 0 'Atm
                        [Convert] = (ConvertNum1 * 0.01) / 0.009869232667160128
                    Case 1 'Bar
                        [Convert] = (ConvertNum1 * 0.01) / 0.01
                    Case 2 'kPa
                        ' Worked example: 100 kPa to Bar is 100 * 0.01 / 1 = 1.
                        [Convert] = (ConvertNum1 * 0.01) / 1
                    Case 3 'kgf/cm²
                        [Convert] = (ConvertNum1 * 0.01) / 0.010197162129779282
                    Case 4 'psi
                        [Convert] = (ConvertNum1 * 0.01) / 0.1450377438972831
                    Case 5  'lbf/ft²
                        [Convert] = (ConvertNum1 * 0.01) / 20.885434224572595
                    Case Else 'tons/ft²
                        [Convert] = (ConvertNum1 * 0.01) / 0.010442773600668337
                End Select
            ' kPa is the base unit here, so the multiplier is 1 and each line only divides by the
            ' source factor.
            Case 2 'kPa
                Select Case ConvertFrom
                    Case 0 'Atm
                        [Convert] = (ConvertNum1 * 1) / 0.009869232667160128
                    Case 1 'Bar
                        [Convert] = (ConvertNum1 * 1) / 0.01
                    Case 2 'kPa
                        [Convert] = (ConvertNum1 * 1) / 1
                    Case 3 'kgf/cm²
                        [Convert] = (ConvertNum1 * 1) / 0.010197162129779282
                    Case 4 'psi
                        [Convert] = (ConvertNum1 * 1) / 0.1450377438972831
                    Case 5  'lbf/ft²
                        [Convert] = (ConvertNum1 * 1) / 20.885434224572595
                    Case Else 'tons/ft²
                        [Convert] = (ConvertNum1 * 1) / 0.010442773600668337
                End Select
            Case 3 'kgf/cm²
                Select Case ConvertFrom
                    Case 0 'Atm
                        [Convert] = (ConvertNum1 * 0.010197162129779282) / 0.009869232667160128
                    Case 1 'Bar
                        [Convert] = (ConvertNum1 * 0.010197162129779282) / 0.01
                    Case 2 'kPa
                        ' Worked example: 98.0665 kPa to kgf/cm² is 98.0665 * 0.010197162129779282
                        ' / 1, about 1.
                        [Convert] = (ConvertNum1 * 0.010197162129779282) / 1
                    Case 3 'kgf/cm²
                        [Convert] = (ConvertNum1 * 0.010197162129779282) / 0.010197162129779282
                    Case 4 'psi
                        [Convert] = (ConvertNum1 * 0.010197162129779282) / 0.1450377438972831
                    Case 5  'lbf/ft²
                        [Convert] = (ConvertNum1 * 0.010197162129779282) / 20.885434224572595
                    Case Else 'tons/ft²
                        [Convert] = (ConvertNum1 * 0.010197162129779282) / 0.010442773600668337
                End Select
            Case 4 'Lbs/Sq Inch
                Select Case ConvertFrom
                    Case 0 'Atm
                        ' Worked example: 1 Atm to psi is 1 * 0.1450377438972831 /
                        ' 0.009869232667160128, about 14.696.
                        [Convert] = (ConvertNum1 * 0.1450377438972831) / 0.009869232667160128
                    Case 1 'Bar
                        [Convert] = (ConvertNum1 * 0.1450377438972831) / 0.01
                    Case 2 'kPa
                        [Convert] = (ConvertNum1 * 0.1450377438972831) / 1
                    Case 3 'kgf/cm²
                        [Convert] = (ConvertNum1 * 0.1450377438972831) / 0.010197162129779282
                    Case 4 'psi
                        [Convert] = (ConvertNum1 * 0.1450377438972831) / 0.1450377438972831
                    Case 5  'lbf/ft²
                        [Convert] = (ConvertNum1 * 0.1450377438972831) / 20.885434224572595
                    Case Else 'tons/ft²
                        [Convert] = (ConvertNum1 * 0.1450377438972831) / 0.010442773600668337
                End Select
            Case 5 'lbf/ft²
                Select Case ConvertFrom
                    Case 0 'Atm
                        ' Worked example: 1 Atm to lbf/ft² is 1 * 20.885434224572595 /
                        ' 0.009869232667160128, about 2116.2.
                        [Convert] = (ConvertNum1 * 20.885434224572595) / 0.009869232667160128
                    Case 1 'Bar
                        [Convert] = (ConvertNum1 * 20.885434224572595) / 0.01
                    Case 2 'kPa
                        [Convert] = (ConvertNum1 * 20.885434224572595) / 1
                    Case 3 'kgf/cm²
                        [Convert] = (ConvertNum1 * 20.885434224572595) / 0.010197162129779282
                    Case 4 'psi
                        [Convert] = (ConvertNum1 * 20.885434224572595) / 0.1450377438972831
                    Case 5  'lbf/ft²
                        [Convert] = (ConvertNum1 * 20.885434224572595) / 20.885434224572595
                    Case Else 'tons/ft²
                        [Convert] = (ConvertNum1 * 20.885434224572595) / 0.010442773600668337
                End Select
            ' This Case Else catches target code 6 and every other code outside 0 to 5.
            Case Else 'tons/ft²
                Select Case ConvertFrom
                    Case 0 'Atm
                        [Convert] = (ConvertNum1 * 0.010442773600668337) / 0.009869232667160128
                    Case 1 'Bar
                        [Convert] = (ConvertNum1 * 0.010442773600668337) / 0.01
                    Case 2 'kPa
                        [Convert] = (ConvertNum1 * 0.010442773600668337) / 1
                    Case 3 'kgf/cm²
                        [Convert] = (ConvertNum1 * 0.010442773600668337) / 0.010197162129779282
                    Case 4 'psi
                        [Convert] = (ConvertNum1 * 0.010442773600668337) / 0.1450377438972831
                    Case 5  'lbf/ft²
                        [Convert] = (ConvertNum1 * 0.010442773600668337) / 20.885434224572595
                    Case Else 'tons/ft²
                        [Convert] = (ConvertNum1 * 0.010442773600668337) / 0.010442773600668337
                End Select

        End Select
    End Sub
    'ConvertFrom
    '0-Atm, 1-Bar, 2-kPa, 3-kgf/cm², 4-psi, 5-lbf/ft², 6-tons/ft²
    'convertTo
    '0-Atm, 1-Bar, 2-kPa, 3-kgf/cm², 4-psi, 5-lbf/ft², 6-tons/ft²
    Public Sub Temperature(ByVal ConvertFrom As Integer, ByVal ConvertTo As Integer, ByVal ConvertNum1 As Double, ByRef [Convert] As Double)
        ' Temperature nests the other way from the other three methods, with the outer Select on
        ' ConvertFrom and the inner Select on ConvertTo. The scales differ by an offset as well as
        ' by degree size, so each pair has its own formula and no shared factor table. Codes
        ' outside 0 to 2 on either side fall to Case Else and are handled as Rankine.
        Select Case ConvertFrom
            Case 0 'Celcius
                Select Case ConvertTo
                    Case 0 'Celcius
                        [Convert] = ConvertNum1
                    Case 1 'Fahrenheit
                        ' Worked example: 100 °C gives 100 * 1.8 + 32 = 212 °F. The 1.8 is the
                        ' size of a Celsius degree in Fahrenheit degrees.
                        [Convert] = (ConvertNum1 * 1.8) + 32
                    Case 2 'Kelvin
                        [Convert] = (ConvertNum1 + 273.15)
                    Case Else 'Rankine
                        ' This goes through Kelvin first and then scales by 1.8, so 0 °C gives
                        ' 273.15 * 1.8 = 491.67 °R.
                        [Convert] = ((ConvertNum1 + 273.15) * 1.8)
                End Select
            Case 1 'Fahrenheit
                Select Case ConvertTo
                    Case 0 'Celcius
                        ' The offset is removed before dividing, so the order of the two steps
                        ' matters: 212 °F gives (212 - 32) / 1.8 = 100.
                        [Convert] = ((ConvertNum1 - 32) / 1.8)
                    Case 1 'Fahrenheit
                        [Convert] = ConvertNum1
                    Case 2 'Kelvin
                        ' Adding 459.67 moves the value to Rankine, then dividing by 1.8 moves it
                        ' to Kelvin, so 32 °F gives 491.67 / 1.8 = 273.15.
                        [Convert] = ((ConvertNum1 + 459.67) / 1.8)
                    Case Else 'Rankine
                        ' Fahrenheit and Rankine share the same degree size, so only the 459.67
                        ' offset applies.
                        [Convert] = (ConvertNum1 + 459.67)
                End Select
            Case 2 'Kelvin
                Select Case ConvertTo
                    Case 0 'Celcius
                        [Convert] = (ConvertNum1 - 273.15)
                    Case 1 'Fahrenheit
                        ' Worked example: 273.15 K gives 273.15 * 1.8 - 459.67 = 32 °F.
                        [Convert] = ((ConvertNum1 * 1.8) - 459.67)
                    Case 2 'Kelvin
                        [Convert] = ConvertNum1
                    Case Else 'Rankine
                        ' Kelvin and Rankine both start at absolute zero, so only the 1.8 scale is
                        ' needed, with no offset.
                        [Convert] = (ConvertNum1 * 1.8)
                End Select
            Case Else 'Rankine
                Select Case ConvertTo
                    Case 0 'Celcius
                        ' This reverses the Celsius-to-Rankine path: 491.67 °R gives 491.67 / 1.8
                        ' - 273.15 = 0 °C.
                        [Convert] = ((ConvertNum1 / 1.8) - 273.15)
                    Case 1 'Fahrenheit
                        [Convert] = (ConvertNum1 - 459.67)
                    Case 2 'Kelvin
                        [Convert] = (ConvertNum1 / 1.8)
                    Case Else 'Rankine
                        [Convert] = ConvertNum1
                End Select
        End Select

    End Sub
    'ConvertFrom
    '0-Celcius, 1-Fahrenheit, 2-Kelvin/Desicity, 3-Rankine
    'ConvertTo
    '0-Celcius, 1-Fahrenheit, 2-Kelvin/Desicity, 3-Rankine
    Public Sub Energy(ByVal ConvertFrom As Integer, ByVal ConvertTo As Integer, ByVal ConvertNum1 As Double, ByRef [Convert] As Double)

        ' Same factor scheme as Velocity, with Joule (case 2) at factor 1. Case Is < 1, Is > 3
        ' sends 0, every negative value and anything above 3 to the BTU target.
        Select Case ConvertTo
            Case Is < 1, Is > 3 'BtU
                ' None of the inner Selects in this method has a Case Else. A ConvertFrom outside
                ' 0 to 3 therefore matches no branch, and Convert keeps whatever value the caller
                ' passed in.
                Select Case ConvertFrom
                    Case 0 'BtU
                        [Convert] = (ConvertNum1 * 0.0009478169879134378) / 0.0009478169879134378
                    Case 1 'therm
                        ' Worked example: 1 therm to BTU is 1 * 0.0009478169879134378 /
                        ' 9.478169879134377E-09, about 100000, since the BTU factor is that many
                        ' times the therm factor.
                        [Convert] = (ConvertNum1 * 0.0009478169879134378) / 9.478169879134377E-09
                    Case 2 'Joule
                        ' Worked example: 1055 J to BTU is 1055 * 0.0009478169879134378 / 1, about
                        ' 1.0.
                        [Convert] = (ConvertNum1 * 0.0009478169879134378) / 1
                    Case 3 'kW.h
                        [Convert] = (ConvertNum1 * 0.0009478169879134378) / 2.7777777777777776E-07
                End Select
            Case 1 'therm
                Select Case ConvertFrom
                    Case 0 'BtU
                        ' Worked example: 100000 BTU to therm is 100000 * 9.478169879134377E-09 /
                        ' 0.0009478169879134378, about 1.
                        [Convert] = (ConvertNum1 * 9.478169879134377E-09) / 0.0009478169879134378
                    Case 1 'therm
                        [Convert] = (ConvertNum1 * 9.478169879134377E-09) / 9.478169879134377E-09
                    Case 2 'Joule
                        [Convert] = (ConvertNum1 * 9.478169879134377E-09) / 1
                    Case 3 'kW.h
                        [Convert] = (ConvertNum1 * 9.478169879134377E-09) / 2.7777777777777776E-07
                End Select
            Case 2 'Joule
                Select Case ConvertFrom
                    Case 0 'BtU
                        [Convert] = (ConvertNum1 * 1) / 0.0009478169879134378
                    Case 1 'therm
                        [Convert] = (ConvertNum1 * 1) / 9.478169879134377E-09
                    Case 2 'Joule
                        [Convert] = (ConvertNum1 * 1) / 1
                    Case 3 'kW.h
                        ' Worked example: ConvertNum1 1 gives 1 * 1 / 2.7777777777777776E-07 =
                        ' 3600000.
                        [Convert] = (ConvertNum1 * 1) / 2.7777777777777776E-07
                End Select
            ' Target code 3 matches only when ConvertTo is exactly 3, because the first Case
            ' already takes values below 1 and above 3.
            Case 3 'kW.h
                Select Case ConvertFrom
                    Case 0 'BtU
                        ' Worked example: 3412 BTU to kW.h is 3412 * 2.7777777777777776E-07 /
                        ' 0.0009478169879134378, about 1.0.
                        [Convert] = (ConvertNum1 * 2.7777777777777776E-07) / 0.0009478169879134378
                    Case 1 'therm
                        [Convert] = (ConvertNum1 * 2.7777777777777776E-07) / 9.478169879134377E-09
                    Case 2 'Joule
                        [Convert] = (ConvertNum1 * 2.7777777777777776E-07) / 1
                    Case 3 'kW.h
                        [Convert] = (ConvertNum1 * 2.7777777777777776E-07) / 2.7777777777777776E-07
                End Select
        End Select

    End Sub
    'ConvertFrom
    '0-Btu, 1-therm, 2-Joule, 3-kW.h

    'ConvertTo
    '0-Btu, 1-therm, 2-Joule, 3-kW.h
#End Region

End Class
