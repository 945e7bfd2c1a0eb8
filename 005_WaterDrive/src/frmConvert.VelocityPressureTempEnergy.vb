' Converts a single Double between units of velocity, pressure, temperature and energy, with each
' unit picked by an integer index. Velocity, Pressure and Energy share one pattern. Every index
' has a fixed factor: the amount of that unit equal to one unit of index 2, whose factor is 1. The
' result is the input times the target's factor divided by the source's factor. Temperature
' instead uses linear formulas with added or subtracted offsets, because its scales do not share a
' zero point. Each method writes its answer into the ByRef Convert argument rather than returning
' it, and none of the four reads or writes any form state, so they can be called in any order.
Partial Friend Class frmConvert
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Velocity uses eight indexes, 0 to 7. The outer Select picks the target factor (the
    ''' multiplier) and each inner Select picks the source factor (the divisor), so the result is
    ''' ConvertNum1 × factor(To) ÷ factor(From). For example, 10 from index 2 to index 3 gives 10 ×
    ''' 0.06 ÷ 1 = 0.6, and 1 from index 0 to index 1 gives 0.0166… ÷ 1.666… = 0.01.
    ''' </summary>
    Public Sub Velocity(ByVal ConvertFrom As Integer, ByVal ConvertTo As Integer, ByVal ConvertNum1 As Double, ByRef Convert As Double)

        ' Any ConvertTo outside 0 to 6, including negative values, falls to the outer Case Else
        ' and is treated as index 7. Every inner Select does the same with ConvertFrom, so
        ' out-of-range input never raises an error but converts as if index 7 were chosen.
        Select Case ConvertTo
            Case 0
                Select Case ConvertFrom
                    Case 0
                        ' Same-unit cases still multiply and then divide by the same factor. The
                        ' output therefore agrees with the input only to within Double rounding
                        ' and is not guaranteed to match it bit for bit.
                        Convert = ConvertNum1 * 1.6666666666666667 / 1.6666666666666667
                    Case 1
                        Convert = ConvertNum1 * 1.6666666666666667 / 0.016666666666666666
                    Case 2
                        Convert = ConvertNum1 * 1.6666666666666667 / 1
                    Case 3
                        Convert = ConvertNum1 * 1.6666666666666667 / 0.06
                    Case 4
                        Convert = ConvertNum1 * 1.6666666666666667 / 0.054680664916885384
                    Case 5
                        Convert = ConvertNum1 * 1.6666666666666667 / 3.280839895013123
                    Case 6
                        Convert = ConvertNum1 * 1.6666666666666667 / 0.03728227153424003
                    ' ConvertFrom values of 7 or anything not matched above land here and use the
                    ' index-7 factor as the divisor.
                    Case Else
                        Convert = ConvertNum1 * 1.6666666666666667 / 0.032397408207343416
                End Select
            ' Every block below repeats the same column of eight divisors; only the multiplier
            ' changes. Correcting or adding a unit therefore means editing its factor as a
            ' multiplier in its own block and as a divisor in every other block.
            Case 1
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 0.016666666666666666 / 1.6666666666666667
                    Case 1
                        Convert = ConvertNum1 * 0.016666666666666666 / 0.016666666666666666
                    Case 2
                        Convert = ConvertNum1 * 0.016666666666666666 / 1
                    Case 3
                        Convert = ConvertNum1 * 0.016666666666666666 / 0.06
                    Case 4
                        Convert = ConvertNum1 * 0.016666666666666666 / 0.054680664916885384
                    Case 5
                        Convert = ConvertNum1 * 0.016666666666666666 / 3.280839895013123
                    Case 6
                        Convert = ConvertNum1 * 0.016666666666666666 / 0.03728227153424003
                    Case Else
                        Convert = ConvertNum1 * 0.016666666666666666 / 0.032397408207343416
                End Select
            ' With index 2 as the target the multiplier is 1, so this block expresses any unit in
            ' index-2 units. For example, 5 from index 5 gives 5 ÷ 3.2808… ≈ 1.524.
            Case 2
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 1 / 1.6666666666666667
                    Case 1
                        Convert = ConvertNum1 * 1 / 0.016666666666666666
                    Case 2
                        Convert = ConvertNum1 * 1 / 1
                    Case 3
                        Convert = ConvertNum1 * 1 / 0.06
                    Case 4
                        Convert = ConvertNum1 * 1 / 0.054680664916885384
                    Case 5
                        Convert = ConvertNum1 * 1 / 3.280839895013123
                    Case 6
                        Convert = ConvertNum1 * 1 / 0.03728227153424003
                    Case Else
                        Convert = ConvertNum1 * 1 / 0.032397408207343416
                End Select
            Case 3
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 0.06 / 1.6666666666666667
                    Case 1
                        Convert = ConvertNum1 * 0.06 / 0.016666666666666666
                    Case 2
                        Convert = ConvertNum1 * 0.06 / 1
                    Case 3
                        Convert = ConvertNum1 * 0.06 / 0.06
                    Case 4
                        Convert = ConvertNum1 * 0.06 / 0.054680664916885384
                    Case 5
                        Convert = ConvertNum1 * 0.06 / 3.280839895013123
                    Case 6
                        Convert = ConvertNum1 * 0.06 / 0.03728227153424003
                    Case Else
                        Convert = ConvertNum1 * 0.06 / 0.032397408207343416
                End Select
            Case 4
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 0.054680664916885384 / 1.6666666666666667
                    Case 1
                        Convert = ConvertNum1 * 0.054680664916885384 / 0.016666666666666666
                    Case 2
                        Convert = ConvertNum1 * 0.054680664916885384 / 1
                    Case 3
                        Convert = ConvertNum1 * 0.054680664916885384 / 0.06
                    Case 4
                        Convert = ConvertNum1 * 0.054680664916885384 / 0.054680664916885384
                    Case 5
                        Convert = ConvertNum1 * 0.054680664916885384 / 3.280839895013123
                    Case 6
                        Convert = ConvertNum1 * 0.054680664916885384 / 0.03728227153424003
                    Case Else
                        Convert = ConvertNum1 * 0.054680664916885384 / 0.032397408207343416
                End Select
            Case 5
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 3.280839895013123 / 1.6666666666666667
                    Case 1
                        Convert = ConvertNum1 * 3.280839895013123 / 0.016666666666666666
                    Case 2
                        Convert = ConvertNum1 * 3.280839895013123 / 1
                    Case 3
                        Convert = ConvertNum1 * 3.280839895013123 / 0.06
                    Case 4
                        Convert = ConvertNum1 * 3.280839895013123 / 0.054680664916885384
                    Case 5
                        Convert = ConvertNum1 * 3.280839895013123 / 3.280839895013123
                    Case 6
                        Convert = ConvertNum1 * 3.280839895013123 / 0.03728227153424003
                    Case Else
                        Convert = ConvertNum1 * 3.280839895013123 / 0.032397408207343416
                End Select
            Case 6
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 0.03728227153424003 / 1.6666666666666667
                    Case 1
                        Convert = ConvertNum1 * 0.03728227153424003 / 0.016666666666666666
                    Case 2
                        Convert = ConvertNum1 * 0.03728227153424003 / 1
                    Case 3
                        Convert = ConvertNum1 * 0.03728227153424003 / 0.06
                    Case 4
                        Convert = ConvertNum1 * 0.03728227153424003 / 0.054680664916885384
                    Case 5
                        Convert = ConvertNum1 * 0.03728227153424003 / 3.280839895013123
                    Case 6
                        Convert = ConvertNum1 * 0.03728227153424003 / 0.03728227153424003
                    Case Else
                        Convert = ConvertNum1 * 0.03728227153424003 / 0.032397408207343416
                End Select
            ' This is the index-7 target block, reached by 7 and by any ConvertTo outside 0 to 6.
            Case Else
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 0.032397408207343416 / 1.6666666666666667
                    Case 1
                        Convert = ConvertNum1 * 0.032397408207343416 / 0.016666666666666666
                    Case 2
                        Convert = ConvertNum1 * 0.032397408207343416 / 1
                    Case 3
                        Convert = ConvertNum1 * 0.032397408207343416 / 0.06
                    Case 4
                        Convert = ConvertNum1 * 0.032397408207343416 / 0.054680664916885384
                    Case 5
                        Convert = ConvertNum1 * 0.032397408207343416 / 3.280839895013123
                    Case 6
                        Convert = ConvertNum1 * 0.032397408207343416 / 0.03728227153424003
                    Case Else
                        Convert = ConvertNum1 * 0.032397408207343416 / 0.032397408207343416
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Pressure uses the same factor-ratio scheme with seven indexes, 0 to 6, where index 2 has
    ''' factor 1. For example, 1 from index 1 to index 2 gives 1 × 1 ÷ 0.01 = 100, and 100 from
    ''' index 2 to index 4 gives 100 × 0.14503… ≈ 14.504.
    ''' </summary>
    Public Sub Pressure(ByVal ConvertFrom As Integer, ByVal ConvertTo As Integer, ByVal ConvertNum1 As Double, ByRef Convert As Double)

        ' A ConvertTo outside 0 to 5 falls to Case Else and is handled as index 6. The inner
        ' Selects treat an out-of-range ConvertFrom the same way.
        Select Case ConvertTo
            Case 0
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 0.009869232667160128 / 0.009869232667160128
                    Case 1
                        Convert = ConvertNum1 * 0.009869232667160128 / 0.01
                    Case 2
                        Convert = ConvertNum1 * 0.009869232667160128 / 1
                    Case 3
                        Convert = ConvertNum1 * 0.009869232667160128 / 0.010197162129779282
                    Case 4
                        Convert = ConvertNum1 * 0.009869232667160128 / 0.1450377438972831
                    Case 5
                        Convert = ConvertNum1 * 0.009869232667160128 / 20.885434224572595
                    Case Else
                        Convert = ConvertNum1 * 0.009869232667160128 / 0.010442773600668337
                End Select
            Case 1
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 0.01 / 0.009869232667160128
                    Case 1
                        Convert = ConvertNum1 * 0.01 / 0.01
                    Case 2
                        Convert = ConvertNum1 * 0.01 / 1
                    Case 3
                        Convert = ConvertNum1 * 0.01 / 0.010197162129779282
                    Case 4
                        Convert = ConvertNum1 * 0.01 / 0.1450377438972831
                    Case 5
                        Convert = ConvertNum1 * 0.01 / 20.885434224572595
                    Case Else
                        Convert = ConvertNum1 * 0.01 / 0.010442773600668337
                End Select
            Case 2
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 1 / 0.009869232667160128
                    Case 1
                        Convert = ConvertNum1 * 1 / 0.01
                    Case 2
                        Convert = ConvertNum1 * 1 / 1
                    Case 3
                        Convert = ConvertNum1 * 1 / 0.010197162129779282
                    Case 4
                        Convert = ConvertNum1 * 1 / 0.1450377438972831
                    Case 5
                        Convert = ConvertNum1 * 1 / 20.885434224572595
                    Case Else
                        Convert = ConvertNum1 * 1 / 0.010442773600668337
                End Select
            Case 3
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 0.010197162129779282 / 0.009869232667160128
                    Case 1
                        Convert = ConvertNum1 * 0.010197162129779282 / 0.01
                    Case 2
                        Convert = ConvertNum1 * 0.010197162129779282 / 1
                    Case 3
                        Convert = ConvertNum1 * 0.010197162129779282 / 0.010197162129779282
                    Case 4
                        Convert = ConvertNum1 * 0.010197162129779282 / 0.1450377438972831
                    Case 5
                        Convert = ConvertNum1 * 0.010197162129779282 / 20.885434224572595
                    Case Else
                        Convert = ConvertNum1 * 0.010197162129779282 / 0.010442773600668337
                End Select
            Case 4
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 0.1450377438972831 / 0.009869232667160128
                    Case 1
                        Convert = ConvertNum1 * 0.1450377438972831 / 0.01
                    Case 2
                        Convert = ConvertNum1 * 0.1450377438972831 / 1
                    Case 3
                        Convert = ConvertNum1 * 0.1450377438972831 / 0.010197162129779282
                    Case 4
                        Convert = ConvertNum1 * 0.1450377438972831 / 0.1450377438972831
                    Case 5
                        Convert = ConvertNum1 * 0.1450377438972831 / 20.885434224572595
                    Case Else
                        Convert = ConvertNum1 * 0.1450377438972831 / 0.010442773600668337
                End Select
            Case 5
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 20.885434224572595 / 0.009869232667160128
                    Case 1
                        Convert = ConvertNum1 * 20.885434224572595 / 0.01
                    Case 2
                        Convert = ConvertNum1 * 20.885434224572595 / 1
                    Case 3
                        Convert = ConvertNum1 * 20.885434224572595 / 0.010197162129779282
                    Case 4
                        Convert = ConvertNum1 * 20.885434224572595 / 0.1450377438972831
                    Case 5
                        Convert = ConvertNum1 * 20.885434224572595 / 20.885434224572595
                    Case Else
                        Convert = ConvertNum1 * 20.885434224572595 / 0.010442773600668337
                End Select
            ' This is the index-6 target block. For example, 1 from index 2 gives 0.010442…, and
            ' going back, 1 from index 6 to index 2 gives 1 ÷ 0.010442… ≈ 95.76.
            Case Else
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 0.010442773600668337 / 0.009869232667160128
                    Case 1
                        Convert = ConvertNum1 * 0.010442773600668337 / 0.01
                    Case 2
                        Convert = ConvertNum1 * 0.010442773600668337 / 1
                    Case 3
                        Convert = ConvertNum1 * 0.010442773600668337 / 0.010197162129779282
                    Case 4
                        Convert = ConvertNum1 * 0.010442773600668337 / 0.1450377438972831
                    Case 5
                        Convert = ConvertNum1 * 0.010442773600668337 / 20.885434224572595
                    Case Else
                        Convert = ConvertNum1 * 0.010442773600668337 / 0.010442773600668337
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Temperature uses four indexes, 0 to 3, and selects on ConvertFrom first and ConvertTo
    ''' second, the reverse of the other three methods. A plain ratio cannot work here because a
    ''' zero input does not map to zero in the other indexes, so each pair has its own formula with
    ''' offsets. Any index outside 0 to 2, in either position, is treated as index 3 through Case
    ''' Else.
    ''' </summary>
    Public Sub Temperature(ByVal ConvertFrom As Integer, ByVal ConvertTo As Integer, ByVal ConvertNum1 As Double, ByRef Convert As Double)

        Select Case ConvertFrom
            Case 0
                Select Case ConvertTo
                    Case 0
                        Convert = ConvertNum1
                    Case 1
                        ' Scale first, then shift: 100 becomes 100 × 1.8 + 32 = 212, and 0 becomes
                        ' 32.
                        Convert = (ConvertNum1 * 1.8) + 32
                    Case 2
                        ' This is a pure shift with no scaling: 0 becomes 273.15, and −273.15
                        ' becomes 0.
                        Convert = (ConvertNum1 + 273.15)
                    Case Else
                        ' The offset is added before scaling, so −273.15 becomes 0 and 0 becomes
                        ' 273.15 × 1.8 = 491.67.
                        Convert = (ConvertNum1 + 273.15) * 1.8
                End Select
            Case 1
                Select Case ConvertTo
                    Case 0
                        ' This is the inverse of the index 0 to index 1 formula and must subtract
                        ' before dividing: 212 becomes (212 − 32) ÷ 1.8 = 100.
                        Convert = (ConvertNum1 - 32) / 1.8
                    Case 1
                        Convert = ConvertNum1
                    Case 2
                        ' For example, 32 becomes (32 + 459.67) ÷ 1.8 = 273.15, which matches the
                        ' index 0 to index 2 result for 0.
                        Convert = (ConvertNum1 + 459.67) / 1.8
                    Case Else
                        ' Indexes 1 and 3 share the same step size, so only a shift is applied: 32
                        ' becomes 491.67.
                        Convert = ConvertNum1 + 459.67
                End Select
            Case 2
                Select Case ConvertTo
                    Case 0
                        Convert = ConvertNum1 - 273.15
                    Case 1
                        ' For example, 273.15 becomes 273.15 × 1.8 − 459.67 = 32, which agrees
                        ' with the index 0 path.
                        Convert = (ConvertNum1 * 1.8) - 459.67
                    Case 2
                        Convert = ConvertNum1
                    Case Else
                        ' Indexes 2 and 3 share a zero point and differ only by the factor 1.8, so
                        ' 100 becomes 180 and 0 stays 0.
                        Convert = ConvertNum1 * 1.8
                End Select
            Case Else
                Select Case ConvertTo
                    Case 0
                        ' Divide first, then subtract: 491.67 becomes 273.15 − 273.15 = 0. Running
                        ' this after the index 0 to index 3 formula restores the original value to
                        ' within rounding.
                        Convert = (ConvertNum1 / 1.8) - 273.15
                    Case 1
                        Convert = ConvertNum1 - 459.67
                    Case 2
                        Convert = ConvertNum1 / 1.8
                    Case Else
                        Convert = ConvertNum1
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Energy uses the factor-ratio scheme with four indexes, 0 to 3, where index 2 has factor 1.
    ''' Unlike the other methods, an out-of-range ConvertTo maps to index 0 rather than the last
    ''' index, and the inner Selects have no Case Else.
    ''' </summary>
    Public Sub Energy(ByVal ConvertFrom As Integer, ByVal ConvertTo As Integer, ByVal ConvertNum1 As Double, ByRef Convert As Double)

        Select Case ConvertTo
            ' This arm catches 0 and every ConvertTo below 1 or above 3, so a ConvertTo of 9 or −1
            ' converts to index 0.
            Case Is < 1, Is > 3
                ' A ConvertFrom outside 0 to 3 matches no Case in any inner Select. No assignment
                ' happens, and Convert keeps whatever value the caller passed in.
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 0.0009478169879134378 / 0.0009478169879134378
                    Case 1
                        ' The two factors differ by exactly a ratio of 100000 here, so 1 from
                        ' index 1 becomes 100000 in index 0.
                        Convert = ConvertNum1 * 0.0009478169879134378 / 9.478169879134377E-09
                    Case 2
                        Convert = ConvertNum1 * 0.0009478169879134378 / 1
                    Case 3
                        Convert = ConvertNum1 * 0.0009478169879134378 / 2.7777777777777776E-07
                End Select
            Case 1
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 9.478169879134377E-09 / 0.0009478169879134378
                    Case 1
                        Convert = ConvertNum1 * 9.478169879134377E-09 / 9.478169879134377E-09
                    Case 2
                        Convert = ConvertNum1 * 9.478169879134377E-09 / 1
                    Case 3
                        Convert = ConvertNum1 * 9.478169879134377E-09 / 2.7777777777777776E-07
                End Select
            Case 2
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 1 / 0.0009478169879134378
                    Case 1
                        ' Dividing by 9.478…E-09 scales the input up by about 1.055E+08. Double
                        ' arithmetic yields Infinity instead of throwing when a very large input
                        ' overflows, and a NaN input passes through as NaN.
                        Convert = ConvertNum1 * 1 / 9.478169879134377E-09
                    Case 2
                        Convert = ConvertNum1 * 1 / 1
                    Case 3
                        ' For example, 1 from index 3 gives 1 ÷ 2.7777…E-07 = 3,600,000 index-2
                        ' units.
                        Convert = ConvertNum1 * 1 / 2.7777777777777776E-07
                End Select
            Case 3
                Select Case ConvertFrom
                    Case 0
                        ' For example, 1 from index 0 gives 2.7777…E-07 ÷ 0.00094781… ≈ 2.9307E-04
                        ' in index 3.
                        Convert = ConvertNum1 * 2.7777777777777776E-07 / 0.0009478169879134378
                    Case 1
                        ' For example, 1 from index 1 gives 2.7777…E-07 ÷ 9.478…E-09 ≈ 29.307 in
                        ' index 3.
                        Convert = ConvertNum1 * 2.7777777777777776E-07 / 9.478169879134377E-09
                    Case 2
                        Convert = ConvertNum1 * 2.7777777777777776E-07 / 1
                    Case 3
                        Convert = ConvertNum1 * 2.7777777777777776E-07 / 2.7777777777777776E-07
                End Select
        End Select
    End Sub

End Class
