' Converts a number between positions in three unit lists: volume, mass and density. Each method
' takes a source index, a target index and a value, and writes the result into a ByRef argument
' instead of returning it. Every case multiplies the value by one per-position factor and divides
' by another, so each list is one factor table spread over a nested Select. Volume and Mass choose
' the outer branch by target index, and Density chooses it by source index, because their factors
' run in opposite directions. The three methods share no state, need no call order and read only
' their arguments.
Partial Friend Class frmConvert
    Inherits System.Windows.Forms.Form


#Region "转换公式"

    ''' <summary>
    ''' Converts ConvertNum1 between ten volume positions as ConvertNum1 * factor(target) /
    ''' factor(source). Each factor is the amount of that position equal to one unit of position 1,
    ''' whose factor is 1. For example, 2 from position 1 to position 0 gives 2 * 1000000 / 1 =
    ''' 2000000, and 500 from position 3 to position 1 gives 500 * 1 / 1000 = 0.5. Every Select,
    ''' outer and inner, ends in Case Else, so Convert is assigned on every call.
    ''' </summary>
    Public Sub Volume(ByVal ConvertFrom As Integer, ByVal ConvertTo As Integer, ByVal ConvertNum1 As Double, ByRef Convert As Double)

        ' The outer branch sets the multiplier, which is the target's factor. The inner case sets
        ' the divisor, which is the source's factor. A new position needs a new outer branch and a
        ' new inner case in every existing branch, with the same factor in both places.
        Select Case (ConvertTo)
            Case 0
                Select Case (ConvertFrom)
                    Case 0
                        ' Source and target are the same here, so this computes x * f / f. In
                        ' Double arithmetic the result can differ from ConvertNum1 in the last bit
                        ' instead of coming back exactly unchanged.
                        Convert = ConvertNum1 * 1000000 / 1000000
                    Case 1
                        ' The multiplication happens before the division. A very large ConvertNum1
                        ' can therefore overflow the product to Double infinity, which Double
                        ' arithmetic yields without raising an error.
                        Convert = ConvertNum1 * 1000000 / 1
                    Case 2
                        Convert = ConvertNum1 * 1000000 / 0.9482993212000157
                    Case 3
                        Convert = ConvertNum1 * 1000000 / 1000
                    Case 4
                        Convert = ConvertNum1 * 1000000 / 61023.744094732276
                    Case 5
                        Convert = ConvertNum1 * 1000000 / 35.314666721488585
                    Case 6
                        Convert = ConvertNum1 * 1000000 / 1.307950619314392
                    Case 7
                        ' This divisor is the smallest factor in the table, so this pairing gives
                        ' the largest scale-up: 1 from position 7 to position 0 gives 1000000 /
                        ' 0.0008107... ≈ 1.233 billion.
                        Convert = ConvertNum1 * 1000000 / 0.0008107131937899124
                    Case 8
                        Convert = ConvertNum1 * 1000000 / 264.1720372841846
                    ' This Case Else covers position 9 and also any source index outside 0 to 8.
                    ' An unexpected index is therefore converted as if it were position 9 instead
                    ' of being rejected.
                    Case Else
                        Convert = ConvertNum1 * 1000000 / 6.289810411528205
                End Select
            ' Position 1 has factor 1, so this branch is a plain division by the source factor.
            ' For example, 3000 from position 3 gives 3000 / 1000 = 3.
            Case 1
                Select Case (ConvertFrom)
                    Case 0
                        ' Dividing by 1000000 undoes the position 0 branch above, so 2000000 from
                        ' position 0 comes back as 2.
                        Convert = ConvertNum1 * 1 / 1000000
                    Case 1
                        Convert = ConvertNum1 * 1 / 1
                    Case 2
                        Convert = ConvertNum1 * 1 / 0.9482993212000157
                    Case 3
                        Convert = ConvertNum1 * 1 / 1000
                    Case 4
                        Convert = ConvertNum1 * 1 / 61023.744094732276
                    Case 5
                        Convert = ConvertNum1 * 1 / 35.314666721488585
                    Case 6
                        Convert = ConvertNum1 * 1 / 1.307950619314392
                    Case 7
                        Convert = ConvertNum1 * 1 / 0.0008107131937899124
                    Case 8
                        Convert = ConvertNum1 * 1 / 264.1720372841846
                    Case Else
                        Convert = ConvertNum1 * 1 / 6.289810411528205
                End Select

            ' Position 2's factor is just under 1, so converting between positions 1 and 2 changes
            ' a value by about 5 percent. For example, 100 from position 1 gives about 94.83.
            Case 2
                Select Case (ConvertFrom)
                    Case 0
                        Convert = ConvertNum1 * 0.9482993212000157 / 1000000
                    Case 1
                        Convert = ConvertNum1 * 0.9482993212000157 / 1
                    Case 2
                        Convert = ConvertNum1 * 0.9482993212000157 / 0.9482993212000157
                    Case 3
                        Convert = ConvertNum1 * 0.9482993212000157 / 1000
                    Case 4
                        Convert = ConvertNum1 * 0.9482993212000157 / 61023.744094732276
                    Case 5
                        Convert = ConvertNum1 * 0.9482993212000157 / 35.314666721488585
                    Case 6
                        Convert = ConvertNum1 * 0.9482993212000157 / 1.307950619314392
                    Case 7
                        Convert = ConvertNum1 * 0.9482993212000157 / 0.0008107131937899124
                    Case 8
                        Convert = ConvertNum1 * 0.9482993212000157 / 264.1720372841846
                    Case Else
                        Convert = ConvertNum1 * 0.9482993212000157 / 6.289810411528205
                End Select
            ' Positions 3 and 0 differ by exactly a power of ten: 5 from position 0 to position 3
            ' gives 5 * 1000 / 1000000 = 0.005.
            Case 3
                Select Case (ConvertFrom)
                    Case 0
                        Convert = ConvertNum1 * 1000 / 1000000
                    Case 1
                        Convert = ConvertNum1 * 1000 / 1
                    Case 2
                        Convert = ConvertNum1 * 1000 / 0.9482993212000157
                    Case 3
                        Convert = ConvertNum1 * 1000 / 1000
                    Case 4
                        Convert = ConvertNum1 * 1000 / 61023.744094732276
                    Case 5
                        Convert = ConvertNum1 * 1000 / 35.314666721488585
                    Case 6
                        Convert = ConvertNum1 * 1000 / 1.307950619314392
                    Case 7
                        Convert = ConvertNum1 * 1000 / 0.0008107131937899124
                    Case 8
                        Convert = ConvertNum1 * 1000 / 264.1720372841846
                    Case Else
                        Convert = ConvertNum1 * 1000 / 6.289810411528205
                End Select


            ' Position 4 has the largest factor in the table, so conversions into it produce the
            ' biggest numbers. For example, 1 from position 1 gives about 61023.74.
            Case 4
                Select Case (ConvertFrom)
                    Case 0
                        Convert = ConvertNum1 * 61023.744094732276 / 1000000
                    Case 1
                        Convert = ConvertNum1 * 61023.744094732276 / 1
                    Case 2
                        Convert = ConvertNum1 * 61023.744094732276 / 0.9482993212000157
                    Case 3
                        Convert = ConvertNum1 * 61023.744094732276 / 1000
                    Case 4
                        Convert = ConvertNum1 * 61023.744094732276 / 61023.744094732276
                    Case 5
                        Convert = ConvertNum1 * 61023.744094732276 / 35.314666721488585
                    Case 6
                        Convert = ConvertNum1 * 61023.744094732276 / 1.307950619314392
                    Case 7
                        Convert = ConvertNum1 * 61023.744094732276 / 0.0008107131937899124
                    Case 8
                        Convert = ConvertNum1 * 61023.744094732276 / 264.1720372841846
                    Case Else
                        Convert = ConvertNum1 * 61023.744094732276 / 6.289810411528205
                End Select
            Case 5
                Select Case (ConvertFrom)
                    Case 0
                        Convert = ConvertNum1 * 35.314666721488585 / 1000000
                    Case 1
                        Convert = ConvertNum1 * 35.314666721488585 / 1
                    Case 2
                        Convert = ConvertNum1 * 35.314666721488585 / 0.9482993212000157
                    Case 3
                        Convert = ConvertNum1 * 35.314666721488585 / 1000
                    Case 4
                        Convert = ConvertNum1 * 35.314666721488585 / 61023.744094732276
                    Case 5
                        Convert = ConvertNum1 * 35.314666721488585 / 35.314666721488585
                    Case 6
                        Convert = ConvertNum1 * 35.314666721488585 / 1.307950619314392
                    Case 7
                        Convert = ConvertNum1 * 35.314666721488585 / 0.0008107131937899124
                    Case 8
                        Convert = ConvertNum1 * 35.314666721488585 / 264.1720372841846
                    Case Else
                        Convert = ConvertNum1 * 35.314666721488585 / 6.289810411528205
                End Select
            Case 6
                Select Case (ConvertFrom)
                    Case 0
                        Convert = ConvertNum1 * 1.307950619314392 / 1000000
                    Case 1
                        Convert = ConvertNum1 * 1.307950619314392 / 1
                    Case 2
                        Convert = ConvertNum1 * 1.307950619314392 / 0.9482993212000157
                    Case 3
                        Convert = ConvertNum1 * 1.307950619314392 / 1000
                    Case 4
                        Convert = ConvertNum1 * 1.307950619314392 / 61023.744094732276
                    Case 5
                        Convert = ConvertNum1 * 1.307950619314392 / 35.314666721488585
                    Case 6
                        Convert = ConvertNum1 * 1.307950619314392 / 1.307950619314392
                    Case 7
                        Convert = ConvertNum1 * 1.307950619314392 / 0.0008107131937899124
                    Case 8
                        Convert = ConvertNum1 * 1.307950619314392 / 264.1720372841846
                    Case Else
                        Convert = ConvertNum1 * 1.307950619314392 / 6.289810411528205
                End Select
            ' Position 7 has the smallest factor, so conversions into it shrink values the most.
            ' For example, 1 from position 1 gives about 0.00081, and 1000000 from position 0
            ' gives the same amount.
            Case 7
                Select Case (ConvertFrom)
                    Case 0
                        Convert = ConvertNum1 * 0.0008107131937899124 / 1000000
                    Case 1
                        Convert = ConvertNum1 * 0.0008107131937899124 / 1
                    Case 2
                        Convert = ConvertNum1 * 0.0008107131937899124 / 0.9482993212000157
                    Case 3
                        Convert = ConvertNum1 * 0.0008107131937899124 / 1000
                    Case 4
                        Convert = ConvertNum1 * 0.0008107131937899124 / 61023.744094732276
                    Case 5
                        Convert = ConvertNum1 * 0.0008107131937899124 / 35.314666721488585
                    Case 6
                        Convert = ConvertNum1 * 0.0008107131937899124 / 1.307950619314392
                    Case 7
                        Convert = ConvertNum1 * 0.0008107131937899124 / 0.0008107131937899124
                    Case 8
                        Convert = ConvertNum1 * 0.0008107131937899124 / 264.1720372841846
                    Case Else
                        Convert = ConvertNum1 * 0.0008107131937899124 / 6.289810411528205
                End Select

            ' Position 8's factor lies between those of positions 3 and 4. For example, 1 from
            ' position 3 gives 264.17... / 1000 ≈ 0.2642.
            Case 8
                Select Case (ConvertFrom)
                    Case 0
                        Convert = ConvertNum1 * 264.1720372841846 / 1000000
                    Case 1
                        Convert = ConvertNum1 * 264.1720372841846 / 1
                    Case 2
                        Convert = ConvertNum1 * 264.1720372841846 / 0.9482993212000157
                    Case 3
                        Convert = ConvertNum1 * 264.1720372841846 / 1000
                    Case 4
                        Convert = ConvertNum1 * 264.1720372841846 / 61023.744094732276
                    Case 5
                        Convert = ConvertNum1 * 264.1720372841846 / 35.314666721488585
                    Case 6
                        Convert = ConvertNum1 * 264.1720372841846 / 1.307950619314392
                    Case 7
                        Convert = ConvertNum1 * 264.1720372841846 / 0.0008107131937899124
                    Case 8
                        Convert = ConvertNum1 * 264.1720372841846 / 264.1720372841846
                    Case Else
                        Convert = ConvertNum1 * 264.1720372841846 / 6.289810411528205
                End Select
            ' This Case Else covers position 9 and every target index outside 0 to 8. Convert is
            ' therefore written even for an unexpected target, using position 9's factor as the
            ' multiplier.
            Case Else
                Select Case (ConvertFrom)
                    Case 0
                        Convert = ConvertNum1 * 6.289810411528205 / 1000000
                    Case 1
                        Convert = ConvertNum1 * 6.289810411528205 / 1
                    Case 2
                        Convert = ConvertNum1 * 6.289810411528205 / 0.9482993212000157
                    Case 3
                        Convert = ConvertNum1 * 6.289810411528205 / 1000
                    Case 4
                        Convert = ConvertNum1 * 6.289810411528205 / 61023.744094732276
                    Case 5
                        Convert = ConvertNum1 * 6.289810411528205 / 35.314666721488585
                    Case 6
                        Convert = ConvertNum1 * 6.289810411528205 / 1.307950619314392
                    Case 7
                        Convert = ConvertNum1 * 6.289810411528205 / 0.0008107131937899124
                    Case 8
                        Convert = ConvertNum1 * 6.289810411528205 / 264.1720372841846
                    Case Else
                        ' Both Case Else branches meet here. When both indices lie outside 0 to 8,
                        ' the result is x * f / f, which returns ConvertNum1 apart from rounding.
                        Convert = ConvertNum1 * 6.289810411528205 / 6.289810411528205
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Converts ConvertNum1 between six mass positions using the Volume scheme: ConvertNum1 *
    ''' factor(target) / factor(source), with factor 1 at position 1. For example, 1 from position 1
    ''' to position 4 gives 2.205. Likewise, 1 from position 3 to position 4 gives 2.205 / 35.28 =
    ''' 0.0625, because those two factors differ by exactly 16. Case Else at both levels covers
    ''' position 5 and any index outside 0 to 4, so Convert is always assigned.
    ''' </summary>
    Public Sub Mass(ByVal ConvertFrom As Integer, ByVal ConvertTo As Integer, ByVal ConvertNum1 As Double, ByRef Convert As Double)

        ' As in Volume, the outer branch takes the multiplier from the target index and the inner
        ' case takes the divisor from the source index. A position's factor must be identical in
        ' both roles, or converting there and back will not cancel.
        Select Case (ConvertTo)
            Case 0
                Select Case (ConvertFrom)
                    Case 0
                        Convert = ConvertNum1 * 1000 / 1000
                    Case 1
                        Convert = ConvertNum1 * 1000 / 1
                    Case 2
                        ' Position 2's factor is 0.001 and position 0's is 1000, so this pairing
                        ' spans six powers of ten: 1 from position 2 to position 0 gives 1000 /
                        ' 0.001 = 1000000.
                        Convert = ConvertNum1 * 1000 / 0.001
                    Case 3
                        Convert = ConvertNum1 * 1000 / 35.28
                    Case 4
                        Convert = ConvertNum1 * 1000 / 2.205
                    Case Else
                        ' This Case Else catches position 5 and every source index outside 0 to 4.
                        ' Dividing by 0.000984375 makes this the largest jump into position 0,
                        ' about 1015873 per unit.
                        Convert = ConvertNum1 * 1000 / 0.000984375
                End Select
            ' The multiplier here is 1, so each case is just the value divided by the source
            ' factor. For example, 2.205 from position 4 gives 1.
            Case 1
                Select Case (ConvertFrom)
                    Case 0
                        Convert = ConvertNum1 * 1 / 1000
                    Case 1
                        Convert = ConvertNum1 * 1 / 1
                    Case 2
                        Convert = ConvertNum1 * 1 / 0.001
                    Case 3
                        Convert = ConvertNum1 * 1 / 35.28
                    Case 4
                        Convert = ConvertNum1 * 1 / 2.205
                    Case Else
                        Convert = ConvertNum1 * 1 / 0.000984375
                End Select
            Case 2
                Select Case (ConvertFrom)
                    Case 0
                        Convert = ConvertNum1 * 0.001 / 1000
                    Case 1
                        Convert = ConvertNum1 * 0.001 / 1
                    Case 2
                        Convert = ConvertNum1 * 0.001 / 0.001
                    Case 3
                        Convert = ConvertNum1 * 0.001 / 35.28
                    Case 4
                        Convert = ConvertNum1 * 0.001 / 2.205
                    Case Else
                        Convert = ConvertNum1 * 0.001 / 0.000984375
                End Select
            Case 3
                Select Case (ConvertFrom)
                    Case 0
                        Convert = ConvertNum1 * 35.28 / 1000
                    Case 1
                        Convert = ConvertNum1 * 35.28 / 1
                    Case 2
                        Convert = ConvertNum1 * 35.28 / 0.001
                    Case 3
                        Convert = ConvertNum1 * 35.28 / 35.28
                    Case 4
                        ' The ratio 35.28 / 2.205 is exactly 16, so 1 from position 4 gives 16 of
                        ' position 3.
                        Convert = ConvertNum1 * 35.28 / 2.205
                    Case Else
                        Convert = ConvertNum1 * 35.28 / 0.000984375
                End Select
            Case 4
                Select Case (ConvertFrom)
                    Case 0
                        Convert = ConvertNum1 * 2.205 / 1000
                    Case 1
                        Convert = ConvertNum1 * 2.205 / 1
                    Case 2
                        Convert = ConvertNum1 * 2.205 / 0.001
                    Case 3
                        Convert = ConvertNum1 * 2.205 / 35.28
                    Case 4
                        Convert = ConvertNum1 * 2.205 / 2.205
                    Case Else
                        Convert = ConvertNum1 * 2.205 / 0.000984375
                End Select
            ' This Case Else covers position 5 and any target outside 0 to 4, so an unexpected
            ' target yields a value on position 5's scale. For example, 1 from position 1 gives
            ' 0.000984375.
            Case Else
                Select Case (ConvertFrom)
                    Case 0
                        Convert = ConvertNum1 * 0.000984375 / 1000
                    Case 1
                        Convert = ConvertNum1 * 0.000984375 / 1
                    Case 2
                        Convert = ConvertNum1 * 0.000984375 / 0.001
                    Case 3
                        Convert = ConvertNum1 * 0.000984375 / 35.28
                    Case 4
                        Convert = ConvertNum1 * 0.000984375 / 2.205
                    Case Else
                        ' This is the same-position case for position 5. It is also reached when
                        ' both indices are out of range, and it returns ConvertNum1 up to Double
                        ' rounding.
                        Convert = ConvertNum1 * 0.000984375 / 0.000984375
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Converts a density value between six list positions. Its factors are kg/m³ per unit, the
    ''' inverse of the Volume and Mass scheme, so the outer Select is on the source index,
    ''' ConvertFrom: ConvertNum1 * factor(source) / factor(target). Example: 1 from position
    ''' 4 to position 0 gives 1 * 16.018... / 1 ≈ 16.018. Unlike Volume and Mass, the inner Selects have
    ''' no Case Else. A source index outside 0 to 5 therefore matches nothing, Convert is not
    ''' assigned, and the caller's variable keeps whatever value it held before the call.
    ''' </summary>
    Public Sub Density(ByVal ConvertFrom As Integer, ByVal ConvertTo As Integer, ByVal ConvertNum1 As Double, ByRef Convert As Double)

        ' None of the inner Selects has a Case Else, so a target index below 0 or above 5 matches
        ' no case in any branch. Convert then stays as the caller passed it, and a caller that
        ' reuses one variable will see its previous result.
        Select Case (ConvertFrom)
            ' A source index below 0 or above 5 falls into this branch and is treated as position
            ' 0. The target index gets no such mapping, so only the source argument has a
            ' fallback.
            Case 0, Is < 0, Is > 5
                ' Position 0 has factor 1 here, so this branch is a plain division by the target
                ' factor.
                Select Case (ConvertTo)
                    ' Both factors are 1 here, so this branch returns ConvertNum1 exactly.
                    Case 0
                        Convert = ConvertNum1 * 1 / 1
                    Case 1
                        Convert = ConvertNum1 * 1 / 1000
                    Case 2
                        Convert = ConvertNum1 * 1 / 1000
                    Case 3
                        Convert = ConvertNum1 * 1 / 119.82634765697553
                    Case 4
                        ' This is the inverse of the summary's example: 1 from position 0 to
                        ' position 4 gives 1 / 16.018... ≈ 0.0624.
                        Convert = ConvertNum1 * 1 / 16.018453258153393
                    Case 5
                        Convert = ConvertNum1 * 1 / 1000
                End Select
            ' This row divides 1000 by 1000 for targets 1, 2 and 5. Values therefore pass
            ' unchanged between positions 1, 2 and 5, apart from rounding.
            Case 1
                Select Case (ConvertTo)
                    Case 0
                        ' A source factor of 1000 over a target factor of 1 scales up by exactly
                        ' 1000. For example, 0.85 from position 1 to position 0 gives 850.
                        Convert = ConvertNum1 * 1000 / 1
                    Case 1
                        Convert = ConvertNum1 * 1000 / 1000
                    Case 2
                        Convert = ConvertNum1 * 1000 / 1000
                    Case 3
                        Convert = ConvertNum1 * 1000 / 119.82634765697553
                    Case 4
                        Convert = ConvertNum1 * 1000 / 16.018453258153393
                    Case 5
                        Convert = ConvertNum1 * 1000 / 1000
                End Select
            ' This row repeats the position 1 row because both sources share factor 1000. Changing
            ' one factor without the other would make the two positions disagree.
            Case 2
                Select Case (ConvertTo)
                    Case 0
                        Convert = ConvertNum1 * 1000 / 1
                    Case 1
                        Convert = ConvertNum1 * 1000 / 1000
                    Case 2
                        Convert = ConvertNum1 * 1000 / 1000
                    Case 3
                        Convert = ConvertNum1 * 1000 / 119.82634765697553
                    Case 4
                        Convert = ConvertNum1 * 1000 / 16.018453258153393
                    Case 5
                        Convert = ConvertNum1 * 1000 / 1000
                End Select
            ' Position 3's factor divided by 1000 gives the conversion into positions 1, 2 and 5.
            ' For example, 1 from position 3 to position 1 gives about 0.1198.
            Case 3
                Select Case (ConvertTo)
                    Case 0
                        Convert = ConvertNum1 * 119.82634765697553 / 1
                    Case 1
                        Convert = ConvertNum1 * 119.82634765697553 / 1000
                    Case 2
                        Convert = ConvertNum1 * 119.82634765697553 / 1000
                    Case 3
                        Convert = ConvertNum1 * 119.82634765697553 / 119.82634765697553
                    Case 4
                        ' The ratio between positions 3 and 4 is 119.826... / 16.018... ≈ 7.4805.
                        ' For example, 1 from position 3 to position 4 gives about 7.48.
                        Convert = ConvertNum1 * 119.82634765697553 / 16.018453258153393
                    Case 5
                        Convert = ConvertNum1 * 119.82634765697553 / 1000
                End Select

            ' This row is the reverse of the position 3 row. For example, 1 from position 4 to
            ' position 3 gives 16.018... / 119.826... ≈ 0.1337.
            Case 4
                Select Case (ConvertTo)
                    Case 0
                        Convert = ConvertNum1 * 16.018453258153393 / 1
                    Case 1
                        Convert = ConvertNum1 * 16.018453258153393 / 1000
                    Case 2
                        Convert = ConvertNum1 * 16.018453258153393 / 1000
                    Case 3
                        Convert = ConvertNum1 * 16.018453258153393 / 119.82634765697553
                    Case 4
                        Convert = ConvertNum1 * 16.018453258153393 / 16.018453258153393
                    Case 5
                        Convert = ConvertNum1 * 16.018453258153393 / 1000
                End Select
            ' Position 5 has factor 1000 as well, so this row is a third copy of the factor-1000
            ' row. For example, 2.5 from position 5 to position 4 gives 2500 / 16.018... ≈ 156.07.
            Case 5
                Select Case (ConvertTo)
                    Case 0
                        Convert = ConvertNum1 * 1000 / 1
                    Case 1
                        Convert = ConvertNum1 * 1000 / 1000
                    Case 2
                        Convert = ConvertNum1 * 1000 / 1000
                    Case 3
                        Convert = ConvertNum1 * 1000 / 119.82634765697553
                    Case 4
                        Convert = ConvertNum1 * 1000 / 16.018453258153393
                    Case 5
                        Convert = ConvertNum1 * 1000 / 1000
                End Select
        End Select

    End Sub

#End Region


End Class
