' Converts a number between units of volume, mass or density, using one Sub per quantity that
' takes a source unit index, a target unit index and a value, and writes the result into the ByRef
' Convert argument. Each Sub is a two-level Select: the outer level picks the target unit's
' factor, the inner level picks the source unit's factor, and the result is ConvertNum1 × f(to) ÷
' f(from). Each quantity measures its factors against one entry whose factor is 1: m3 for volume,
' the 'liter H2O' entry for mass, and index 0 for density. The Subs share no state and can be
' called in any order. The Case numbers fix which index means which unit, so whatever supplies the
' indices must list the units in the same order.
Imports DevComponents.DotNetBar

Imports REToolkit.HelperUtils.Utilities
Imports System.Math
Imports System.Object
Imports System.Windows.Forms.DialogResult

Partial Friend Class frmConvert
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface
#Region "Vars"
#End Region
#Region "Helper Procs"

    ''Volume Conversion
    Public Sub Volume(ByVal ConvertFrom As Integer, ByVal ConvertTo As Integer, ByVal ConvertNum1 As Double, ByRef Convert As Double)
        ' Every volume unit index has one factor, measured against the m3 entry's factor of 1: cm3
        ' is 1,000,000, L is 1000 and in3 is 61023.744094732276. The target factor is the
        ' multiplier and the source factor is the divisor. Both Select levels end in Case Else, so
        ' any index outside 0 to 8, including a negative one, is read as bbl, and Convert is
        ' always assigned. Adding a unit needs a new Case in the outer Select and a matching Case
        ' in every inner one.
        Select Case ConvertTo
            'cm3
            Case 0
                ' The target is cm3, with a multiplier of Pow(100, 2) * 100 = 1,000,000. For
                ' example, ConvertFrom = 3 (L) and ConvertNum1 = 2 give 2 × 1,000,000 ÷ 1000 =
                ' 2000.
                Select Case ConvertFrom
                    ' Source and target are the same unit, so the factor cancels and the input
                    ' comes back unchanged, apart from floating-point rounding.
                    Case 0
                        'cm3
                        Convert = ConvertNum1 * (Pow(100, 2) * 100) / (Pow(100, 2) * 100)
                    ' The m3 divisor is 1 * 1 = 1, so 1 m3 becomes 1,000,000 cm3.
                    Case 1
                        'm3
                        Convert = ConvertNum1 * (Pow(100, 2) * 100) / (1 * 1)
                    ' Index 2 has no unit label. Its factor 0.9482993212000157 is the divisor here
                    ' and the multiplier in the outer Case 2. The two copies must stay identical,
                    ' or converting there and back would no longer return the starting value.
                    Case 2
                        Convert = ConvertNum1 * (Pow(100, 2) * 100) / (0.9482993212000157)
                    Case 3
                        'L
                        Convert = ConvertNum1 * (Pow(100, 2) * 100) / (1000)
                    Case 4
                        'in3
                        Convert = ConvertNum1 * (Pow(100, 2) * 100) / (61023.744094732276)
                    ' 1 ft3 gives 1,000,000 ÷ 35.314666721488585 ≈ 28316.8 cm3.
                    Case 5
                        'ft3
                        Convert = ConvertNum1 * (Pow(100, 2) * 100) / (35.314666721488585)
                    Case 6
                        'yrd3
                        Convert = ConvertNum1 * (Pow(100, 2) * 100) / (1.307950619314392)
                    Case 7
                        'acre-ft
                        Convert = ConvertNum1 * (Pow(100, 2) * 100) / (0.0008107131937899124)
                    Case 8
                        'gal
                        Convert = ConvertNum1 * (Pow(100, 2) * 100) / (264.1720372841846)
                    ' This Case Else catches 9 and every other source index outside 0 to 8, so an
                    ' unexpected index is converted as bbl rather than raising an error.
                    Case Else
                        'bbl
                        Convert = ConvertNum1 * (Pow(100, 2) * 100) / (6.289810411528205)
                End Select

                'm3
            Case 1
                ' The target is m3, with a multiplier of 1, so the result is just ConvertNum1 ÷
                ' f(from). For example, 1000 L ÷ 1000 = 1 m3.
                Select Case ConvertFrom
                    Case 0
                        'cm3
                        Convert = ConvertNum1 * 1 / (Pow(100, 2) * 100)
                    Case 1
                        'm3
                        Convert = ConvertNum1 * 1 / (1 * 1)
                    Case 2
                        Convert = ConvertNum1 * 1 / (0.9482993212000157)
                    Case 3
                        'L
                        Convert = ConvertNum1 * 1 / (1000)
                    ' 61023.744094732276 in3 divided by the same factor gives exactly 1 m3.
                    Case 4
                        'in3
                        Convert = ConvertNum1 * 1 / (61023.744094732276)
                    Case 5
                        'ft3
                        Convert = ConvertNum1 * 1 / (35.314666721488585)
                    Case 6
                        'yrd3
                        Convert = ConvertNum1 * 1 / (1.307950619314392)
                    Case 7
                        'acre-ft
                        Convert = ConvertNum1 * 1 / (0.0008107131937899124)
                    Case 8
                        'gal
                        Convert = ConvertNum1 * 1 / (264.1720372841846)
                    Case Else
                        'bbl
                        Convert = ConvertNum1 * 1 / (6.289810411528205)
                End Select

            ' The target is the unlabeled index 2, with a multiplier of 0.9482993212000157. From
            ' m3, an input of 10 gives 9.482993212000157.
            Case 2
                Select Case ConvertFrom
                    Case 0
                        'cm3
                        Convert = ConvertNum1 * (0.9482993212000157) / (Pow(100, 2) * 100)
                    Case 1
                        'm3
                        Convert = ConvertNum1 * (0.9482993212000157) / (1 * 1)
                    Case 2
                        Convert = ConvertNum1 * (0.9482993212000157) / (0.9482993212000157)
                    Case 3
                        'L
                        Convert = ConvertNum1 * (0.9482993212000157) / (1000)
                    Case 4
                        'in3
                        Convert = ConvertNum1 * (0.9482993212000157) / (61023.744094732276)
                    Case 5
                        'ft3
                        Convert = ConvertNum1 * (0.9482993212000157) / (35.314666721488585)
                    Case 6
                        'yrd3
                        Convert = ConvertNum1 * (0.9482993212000157) / (1.307950619314392)
                    Case 7
                        'acre-ft
                        Convert = ConvertNum1 * (0.9482993212000157) / (0.0008107131937899124)
                    Case 8
                        'gal
                        Convert = ConvertNum1 * (0.9482993212000157) / (264.1720372841846)
                    Case Else
                        'bbl
                        Convert = ConvertNum1 * (0.9482993212000157) / (6.289810411528205)
                End Select

                'L
            Case 3
                ' The target is L, with a multiplier of 1000. From gal, an input of 1 gives 1000 ÷
                ' 264.1720372841846 ≈ 3.785.
                Select Case ConvertFrom
                    Case 0
                        'cm3
                        Convert = ConvertNum1 * (1000) / (Pow(100, 2) * 100)
                    Case 1
                        'm3
                        Convert = ConvertNum1 * (1000) / (1 * 1)
                    Case 2
                        Convert = ConvertNum1 * (1000) / (0.9482993212000157)
                    Case 3
                        'L
                        Convert = ConvertNum1 * (1000) / (1000)
                    Case 4
                        'in3
                        Convert = ConvertNum1 * (1000) / (61023.744094732276)
                    Case 5
                        'ft3
                        Convert = ConvertNum1 * (1000) / (35.314666721488585)
                    Case 6
                        'yrd3
                        Convert = ConvertNum1 * (1000) / (1.307950619314392)
                    Case 7
                        'acre-ft
                        Convert = ConvertNum1 * (1000) / (0.0008107131937899124)
                    Case 8
                        'gal
                        Convert = ConvertNum1 * (1000) / (264.1720372841846)
                    Case Else
                        'bbl
                        Convert = ConvertNum1 * (1000) / (6.289810411528205)
                End Select

                'in3
            Case 4
                ' The target is in3. From ft3, an input of 1 gives 61023.744094732276 ÷
                ' 35.314666721488585 ≈ 1728.
                Select Case ConvertFrom
                    Case 0
                        'cm3
                        Convert = ConvertNum1 * (61023.744094732276) / (Pow(100, 2) * 100)
                    Case 1
                        'm3
                        Convert = ConvertNum1 * (61023.744094732276) / (1 * 1)
                    Case 2
                        Convert = ConvertNum1 * (61023.744094732276) / (0.9482993212000157)
                    Case 3
                        'L
                        Convert = ConvertNum1 * (61023.744094732276) / (1000)
                    Case 4
                        'in3
                        Convert = ConvertNum1 * (61023.744094732276) / (61023.744094732276)
                    Case 5
                        'ft3
                        Convert = ConvertNum1 * (61023.744094732276) / (35.314666721488585)
                    Case 6
                        'yrd3
                        Convert = ConvertNum1 * (61023.744094732276) / (1.307950619314392)
                    Case 7
                        'acre-ft
                        Convert = ConvertNum1 * (61023.744094732276) / (0.0008107131937899124)
                    Case 8
                        'gal
                        Convert = ConvertNum1 * (61023.744094732276) / (264.1720372841846)
                    Case Else
                        'bbl
                        Convert = ConvertNum1 * (61023.744094732276) / (6.289810411528205)
                End Select

                'ft3
            Case 5
                ' The target is ft3. From yd3, an input of 1 gives 35.314666721488585 ÷
                ' 1.307950619314392 ≈ 27.
                Select Case ConvertFrom
                    Case 0
                        'cm3
                        Convert = ConvertNum1 * (35.314666721488585) / (Pow(100, 2) * 100)
                    Case 1
                        'm3
                        Convert = ConvertNum1 * (35.314666721488585) / (1 * 1)
                    Case 2
                        Convert = ConvertNum1 * (35.314666721488585) / (0.9482993212000157)
                    Case 3
                        'L
                        Convert = ConvertNum1 * (35.314666721488585) / (1000)
                    Case 4
                        'in3
                        Convert = ConvertNum1 * (35.314666721488585) / (61023.744094732276)
                    Case 5
                        'ft3
                        Convert = ConvertNum1 * (35.314666721488585) / (35.314666721488585)
                    Case 6
                        'yrd3
                        Convert = ConvertNum1 * (35.314666721488585) / (1.307950619314392)
                    Case 7
                        'acre-ft
                        Convert = ConvertNum1 * (35.314666721488585) / (0.0008107131937899124)
                    Case 8
                        'gal
                        Convert = ConvertNum1 * (35.314666721488585) / (264.1720372841846)
                    Case Else
                        'bbl
                        Convert = ConvertNum1 * (35.314666721488585) / (6.289810411528205)
                End Select

                'yrd3
            Case 6
                ' The target is yd3. From m3, an input of 1 gives 1.307950619314392, because the
                ' m3 divisor is 1.
                Select Case ConvertFrom
                    Case 0
                        'cm3
                        Convert = ConvertNum1 * (1.307950619314392) / (Pow(100, 2) * 100)
                    Case 1
                        'm3
                        Convert = ConvertNum1 * (1.307950619314392) / (1 * 1)
                    Case 2
                        Convert = ConvertNum1 * (1.307950619314392) / (0.9482993212000157)
                    Case 3
                        'L
                        Convert = ConvertNum1 * (1.307950619314392) / (1000)
                    Case 4
                        'in3
                        Convert = ConvertNum1 * (1.307950619314392) / (61023.744094732276)
                    Case 5
                        'ft3
                        Convert = ConvertNum1 * (1.307950619314392) / (35.314666721488585)
                    Case 6
                        'yrd3
                        Convert = ConvertNum1 * (1.307950619314392) / (1.307950619314392)
                    Case 7
                        'acre-ft
                        Convert = ConvertNum1 * (1.307950619314392) / (0.0008107131937899124)
                    Case 8
                        'gal
                        Convert = ConvertNum1 * (1.307950619314392) / (264.1720372841846)
                    Case Else
                        'bbl
                        Convert = ConvertNum1 * (1.307950619314392) / (6.289810411528205)
                End Select

                'acre-ft
            Case 7
                ' The target is acre-ft, whose factor is very small. From cm3, an input of 1 gives
                ' 0.0008107131937899124 ÷ 1,000,000 ≈ 8.1e-10, which a Double still holds without
                ' underflow.
                Select Case ConvertFrom
                    Case 0
                        'cm3
                        Convert = ConvertNum1 * (0.0008107131937899124) / (Pow(100, 2) * 100)
                    Case 1
                        'm3
                        Convert = ConvertNum1 * (0.0008107131937899124) / (1 * 1)
                    Case 2
                        Convert = ConvertNum1 * (0.0008107131937899124) / (0.9482993212000157)
                    Case 3
                        'L
                        Convert = ConvertNum1 * (0.0008107131937899124) / (1000)
                    Case 4
                        'in3
                        Convert = ConvertNum1 * (0.0008107131937899124) / (61023.744094732276)
                    Case 5
                        'ft3
                        Convert = ConvertNum1 * (0.0008107131937899124) / (35.314666721488585)
                    Case 6
                        'yrd3
                        Convert = ConvertNum1 * (0.0008107131937899124) / (1.307950619314392)
                    Case 7
                        'acre-ft
                        Convert = ConvertNum1 * (0.0008107131937899124) / (0.0008107131937899124)
                    Case 8
                        'gal
                        Convert = ConvertNum1 * (0.0008107131937899124) / (264.1720372841846)
                    Case Else
                        'bbl
                        Convert = ConvertNum1 * (0.0008107131937899124) / (6.289810411528205)
                End Select

                'gal
            Case 8
                ' The target is gal. From bbl, an input of 1 gives 264.1720372841846 ÷
                ' 6.289810411528205 ≈ 42.
                Select Case ConvertFrom
                    Case 0
                        'cm3
                        Convert = ConvertNum1 * (264.1720372841846) / (Pow(100, 2) * 100)
                    Case 1
                        'm3
                        Convert = ConvertNum1 * (264.1720372841846) / (1 * 1)
                    Case 2
                        Convert = ConvertNum1 * (264.1720372841846) / (0.9482993212000157)
                    Case 3
                        'L
                        Convert = ConvertNum1 * (264.1720372841846) / (1000)
                    Case 4
                        'in3
                        Convert = ConvertNum1 * (264.1720372841846) / (61023.744094732276)
                    Case 5
                        'ft3
                        Convert = ConvertNum1 * (264.1720372841846) / (35.314666721488585)
                    Case 6
                        'yrd3
                        Convert = ConvertNum1 * (264.1720372841846) / (1.307950619314392)
                    Case 7
                        'acre-ft
                        Convert = ConvertNum1 * (264.1720372841846) / (0.0008107131937899124)
                    Case 8
                        'gal
                        Convert = ConvertNum1 * (264.1720372841846) / (264.1720372841846)
                    Case Else
                        'bbl
                        Convert = ConvertNum1 * (264.1720372841846) / (6.289810411528205)
                End Select

                'bbl
            Case Else
                ' Every ConvertTo other than 0 to 8 lands in this outer Case Else and is converted
                ' to bbl. For example, 1000 L × 6.289810411528205 ÷ 1000 ≈ 6.29.
                Select Case ConvertFrom
                    Case 0
                        'cm3
                        Convert = ConvertNum1 * (6.289810411528205) / (Pow(100, 2) * 100)
                    Case 1
                        'm3
                        Convert = ConvertNum1 * (6.289810411528205) / (1 * 1)
                    Case 2
                        Convert = ConvertNum1 * (6.289810411528205) / (0.9482993212000157)
                    Case 3
                        'L
                        Convert = ConvertNum1 * (6.289810411528205) / (1000)
                    Case 4
                        'in3
                        Convert = ConvertNum1 * (6.289810411528205) / (61023.744094732276)
                    Case 5
                        'ft3
                        Convert = ConvertNum1 * (6.289810411528205) / (35.314666721488585)
                    Case 6
                        'yrd3
                        Convert = ConvertNum1 * (6.289810411528205) / (1.307950619314392)
                    Case 7
                        'acre-ft
                        Convert = ConvertNum1 * (6.289810411528205) / (0.0008107131937899124)
                    Case 8
                        'gal
                        Convert = ConvertNum1 * (6.289810411528205) / (264.1720372841846)
                    ' When both indices fall outside 0 to 8, both Case Else branches are taken and
                    ' the result equals the input.
                    Case Else
                        'bbl
                        Convert = ConvertNum1 * (6.289810411528205) / (6.289810411528205)
                End Select
        End Select

    End Sub

    ''mass conversion
    Public Sub Mass(ByVal ConvertFrom As Integer, ByVal ConvertTo As Integer, ByVal ConvertNum1 As Double, ByRef Convert As Double)
        ' Mass factors are measured against the 'liter H2O' entry, which is 1: g is 1000, m3H2O is
        ' 0.001, ounce is 35.28, lb is 2.205 and ton cu yard is 0.000984375. The formula is the
        ' same as in Volume. Case Else at both levels makes every index of 5 or more, and every
        ' negative index, act as 'ton cu yard H2O', so Convert is always assigned. The factors are
        ' short decimals, so results carry only their precision.
        Select Case ConvertTo
            'g
            Case 0
                ' The target is g, with a multiplier of 1 * 1000 = 1000. From lb, an input of 1
                ' gives 1000 ÷ 2.205 ≈ 453.5.
                Select Case ConvertFrom
                    Case 0
                        'g
                        Convert = ConvertNum1 * (1 * 1000) / (1 * 1000)
                    Case 1
                        'liter H2O
                        Convert = ConvertNum1 * (1 * 1000) / (1 * 1)
                    ' The m3H2O divisor is 0.001, so 1 gives 1000 ÷ 0.001 = 1,000,000 g.
                    Case 2
                        'm3H2O
                        Convert = ConvertNum1 * (1 * 1000) / (0.001)
                    Case 3
                        'ounce H2O
                        Convert = ConvertNum1 * (1 * 1000) / (35.28)
                    Case 4
                        'lb H2O
                        Convert = ConvertNum1 * (1 * 1000) / (2.205)
                    Case Else
                        'ton cu yard H2O
                        Convert = ConvertNum1 * (1 * 1000) / (0.000984375)
                End Select
                'liter H2O
            Case 1
                ' The target is 'liter H2O', with a multiplier of 1 * 1. From g, 1000 gives 1000 ÷
                ' 1000 = 1.
                Select Case ConvertFrom
                    Case 0
                        'g
                        Convert = ConvertNum1 * (1 * 1) / (1 * 1000)
                    Case 1
                        'liter H2O
                        Convert = ConvertNum1 * (1 * 1) / (1 * 1)
                    Case 2
                        'm3H2O
                        Convert = ConvertNum1 * (1 * 1) / (0.001)
                    Case 3
                        'ounce H2O
                        Convert = ConvertNum1 * (1 * 1) / (35.28)
                    Case 4
                        'lb H2O
                        Convert = ConvertNum1 * (1 * 1) / (2.205)
                    Case Else
                        'ton cu yard H2O
                        Convert = ConvertNum1 * (1 * 1) / (0.000984375)
                End Select
                'm3H2O
            Case 2
                ' The target is m3H2O, with a multiplier of 0.001. From 'liter H2O', 1000 gives
                ' 1000 × 0.001 = 1.
                Select Case ConvertFrom
                    Case 0
                        'g
                        Convert = ConvertNum1 * (0.001) / (1 * 1000)
                    Case 1
                        'liter H2O
                        Convert = ConvertNum1 * (0.001) / (1 * 1)
                    Case 2
                        'm3H2O
                        Convert = ConvertNum1 * (0.001) / (0.001)
                    Case 3
                        'ounce H2O
                        Convert = ConvertNum1 * (0.001) / (35.28)
                    Case 4
                        'lb H2O
                        Convert = ConvertNum1 * (0.001) / (2.205)
                    Case Else
                        'ton cu yard H2O
                        Convert = ConvertNum1 * (0.001) / (0.000984375)
                End Select
                'ounce H2O
            Case 3
                ' The target is ounce. From lb, 1 gives 35.28 ÷ 2.205 = 16.
                Select Case ConvertFrom
                    Case 0
                        'g
                        Convert = ConvertNum1 * (35.28) / (1 * 1000)
                    Case 1
                        'liter H2O
                        Convert = ConvertNum1 * (35.28) / (1 * 1)
                    Case 2
                        'm3H2O
                        Convert = ConvertNum1 * (35.28) / (0.001)
                    Case 3
                        'ounce H2O
                        Convert = ConvertNum1 * (35.28) / (35.28)
                    Case 4
                        'lb H2O
                        Convert = ConvertNum1 * (35.28) / (2.205)
                    Case Else
                        'ton cu yard H2O
                        Convert = ConvertNum1 * (35.28) / (0.000984375)
                End Select
                'lb H2O
            Case 4
                ' The target is lb. From g, 1000 gives 1000 × 2.205 ÷ 1000 = 2.205.
                Select Case ConvertFrom
                    Case 0
                        'g
                        Convert = ConvertNum1 * (2.205) / (1 * 1000)
                    Case 1
                        'liter H2O
                        Convert = ConvertNum1 * (2.205) / (1 * 1)
                    Case 2
                        'm3H2O
                        Convert = ConvertNum1 * (2.205) / (0.001)
                    Case 3
                        'ounce H2O
                        Convert = ConvertNum1 * (2.205) / (35.28)
                    Case 4
                        'lb H2O
                        Convert = ConvertNum1 * (2.205) / (2.205)
                    Case Else
                        'ton cu yard H2O
                        Convert = ConvertNum1 * (2.205) / (0.000984375)
                End Select
                'ton cu yard H2O
            Case Else
                ' Any ConvertTo other than 0 to 4 lands here and is converted to 'ton cu yard
                ' H2O'. From lb, 1 gives 0.000984375 ÷ 2.205 ≈ 0.000446.
                Select Case ConvertFrom
                    Case 0
                        'g
                        Convert = ConvertNum1 * (0.000984375) / (1 * 1000)
                    Case 1
                        'liter H2O
                        Convert = ConvertNum1 * (0.000984375) / (1 * 1)
                    Case 2
                        'm3H2O
                        Convert = ConvertNum1 * (0.000984375) / (0.001)
                    Case 3
                        'ounce H2O
                        Convert = ConvertNum1 * (0.000984375) / (35.28)
                    Case 4
                        'lb H2O
                        Convert = ConvertNum1 * (0.000984375) / (2.205)
                    ' Any source index of 5 or more, or a negative one, is read as 'ton cu yard
                    ' H2O' here.
                    Case Else
                        'ton cu yard H2O
                        Convert = ConvertNum1 * (0.000984375) / (0.000984375)
                End Select
        End Select
    End Sub
    ''density conversion
    Public Sub Density(ByVal ConvertFrom As Integer, ByVal ConvertTo As Integer, ByVal ConvertNum1 As Double, ByRef Convert As Double)
        ' Density factors are measured against index 0, which is 1: indices 1, 2 and 5 are all
        ' 1000, index 3 is 119.82634765697553 and index 4 is 16.018453258153393. The outer first
        ' Case also takes Is < 0 and Is > 5, so an out-of-range target is treated as index 0. The
        ' inner Selects have no Case Else, so a ConvertFrom outside 0 to 5 matches nothing. In
        ' that case Convert keeps whatever value the caller passed in ByRef.
        Select Case ConvertTo
            'KG H2O
            Case 0, Is < 0, Is > 5
                ' The target is index 0, with a multiplier of 1. From index 3, 119.82634765697553
                ' gives 1.
                Select Case ConvertFrom
                    Case 0
                        'KG H2O
                        Convert = ConvertNum1 * 1 / 1
                    ' Indices 1, 2 and 5 all divide by 1000, so they convert to index 0 the same
                    ' way: 2500 gives 2.5.
                    Case 1
                        'g/m3
                        Convert = ConvertNum1 * 1 / (1000)
                    Case 2
                        'Kgh20/m3
                        Convert = ConvertNum1 * 1 / (1000)
                    Case 3
                        'lb H2O
                        Convert = ConvertNum1 * 1 / (119.82634765697553)
                    Case 4
                        'ton cuyrd
                        Convert = ConvertNum1 * 1 / (16.018453258153393)
                    Case 5
                        'kg/in3
                        Convert = ConvertNum1 * 1 / (1000)
                End Select

                'g/m3
            Case 1
                ' The target is index 1, with a multiplier of 1000. Indices 1, 2 and 5 share that
                ' factor, so converting among them returns the input unchanged: 7 from index 5
                ' stays 7.
                Select Case ConvertFrom
                    Case 0
                        'KG H2O
                        Convert = ConvertNum1 * (1000) / (1)
                    Case 1
                        'g/m3
                        Convert = ConvertNum1 * (1000) / (1000)
                    Case 2
                        'Kgh20/m3
                        Convert = ConvertNum1 * (1000) / (1000)
                    Case 3
                        'lb H2O
                        Convert = ConvertNum1 * (1000) / (119.82634765697553)
                    Case 4
                        'ton cuyrd
                        Convert = ConvertNum1 * (1000) / (16.018453258153393)
                    Case 5
                        'kg/in3
                        Convert = ConvertNum1 * (1000) / (1000)
                End Select

                'Kgh20/m3
            Case 2
                ' This row repeats the numbers of the Case 1 and Case 5 rows. Changing one factor
                ' means updating every row and column where it appears, or some pairs will stop
                ' round-tripping.
                Select Case ConvertFrom
                    Case 0
                        'KG H2O
                        Convert = ConvertNum1 * (1000) / (1)
                    Case 1
                        'g/m3
                        Convert = ConvertNum1 * (1000) / (1000)
                    Case 2
                        'Kgh20/m3
                        Convert = ConvertNum1 * (1000) / (1000)
                    Case 3
                        'lb H2O
                        Convert = ConvertNum1 * (1000) / (119.82634765697553)
                    Case 4
                        'ton cuyrd
                        Convert = ConvertNum1 * (1000) / (16.018453258153393)
                    Case 5
                        'kg/in3
                        Convert = ConvertNum1 * (1000) / (1000)
                End Select

                'lb H2O
            Case 3
                ' The target is index 3. From index 0, an input of 2 gives 2 × 119.82634765697553
                ' = 239.65269531395106.
                Select Case ConvertFrom
                    Case 0
                        'KG H2O
                        Convert = ConvertNum1 * (119.82634765697553) / (1)
                    Case 1
                        'g/m3
                        Convert = ConvertNum1 * (119.82634765697553) / (1000)
                    Case 2
                        'Kgh20/m3
                        Convert = ConvertNum1 * (119.82634765697553) / (1000)
                    Case 3
                        'lb H2O
                        Convert = ConvertNum1 * (119.82634765697553) / (119.82634765697553)
                    Case 4
                        'ton cuyrd
                        Convert = ConvertNum1 * (119.82634765697553) / (16.018453258153393)
                    Case 5
                        'kg/in3
                        Convert = ConvertNum1 * (119.82634765697553) / (1000)
                End Select

                'ton cuyrd
            Case 4
                ' The target is index 4. From index 3, an input of 1 gives 16.018453258153393 ÷
                ' 119.82634765697553 ≈ 0.1337.
                Select Case ConvertFrom
                    Case 0
                        'KG H2O
                        Convert = ConvertNum1 * (16.018453258153393) / (1)
                    Case 1
                        'g/m3
                        Convert = ConvertNum1 * (16.018453258153393) / (1000)
                    Case 2
                        'Kgh20/m3
                        Convert = ConvertNum1 * (16.018453258153393) / (1000)
                    Case 3
                        'lb H2O
                        Convert = ConvertNum1 * (16.018453258153393) / (119.82634765697553)
                    Case 4
                        'ton cuyrd
                        Convert = ConvertNum1 * (16.018453258153393) / (16.018453258153393)
                    Case 5
                        'kg/in3
                        Convert = ConvertNum1 * (16.018453258153393) / (1000)
                End Select

                'kg/in3
            Case 5
                ' The first outer Case already catches Is > 5, so only a ConvertTo of exactly 5
                ' reaches this branch.
                Select Case ConvertFrom
                    Case 0
                        'KG H2O
                        Convert = ConvertNum1 * (1000) / (1)
                    Case 1
                        'g/m3
                        Convert = ConvertNum1 * (1000) / (1000)
                    Case 2
                        'Kgh20/m3
                        Convert = ConvertNum1 * (1000) / (1000)
                    Case 3
                        'lb H2O
                        Convert = ConvertNum1 * (1000) / (119.82634765697553)
                    Case 4
                        'ton cuyrd
                        Convert = ConvertNum1 * (1000) / (16.018453258153393)
                    ' This is the last inner Case, and no Case Else follows it, so a source index
                    ' of 6 or -1 leaves Convert untouched.
                    Case 5
                        'kg/in3
                        Convert = ConvertNum1 * (1000) / (1000)
                End Select
        End Select
    End Sub
#End Region

End Class
