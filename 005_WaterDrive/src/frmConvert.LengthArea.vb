' Converts a number between unit indices for two quantities, length and area, using a two-level
' table of scale factors. The outer Select Case on the target index picks a multiplier and the
' inner one on the source index picks a divisor, so each result is value × factor(to) ÷
' factor(from). Neither method reads or changes form fields; each writes only its ByRef output, so
' calls can come in any order and be repeated. The two methods keep separate factor lists, eight
' for length and nine for area, so the same index means a different unit in each.
Partial Friend Class frmConvert
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Writes the result to the ByRef Convert instead of returning it, so the caller passes a
    ''' variable and reads it afterwards. Every branch assigns Convert, so any pair of integers
    ''' yields a value. Factors are per-unit amounts relative to the index-2 unit, whose factor is
    ''' 1. For example, Length(2, 0, 3, r) takes multiplier 1000 and divisor 1, giving r = 3000, and
    ''' Length(5, 2, 10, r) gives 10 * 1 / 3.280839895013123, about 3.048.
    ''' </summary>
    Public Sub Length(ByVal ConvertFrom As Integer, ByVal ConvertTo As Integer, ByVal ConvertNum1 As Double, ByRef Convert As Double)
        ' The outer branch fixes the multiplier, which is the target unit's factor, and every
        ' inner Select lists the same eight divisors in the same order. Adding a unit therefore
        ' means a new outer Case plus a new inner Case in every block, with identical index order
        ' at both levels.
        Select Case ConvertTo
            Case 0
                Select Case ConvertFrom
                    Case 0
                        ' Same-unit rows still multiply and then divide, so the result can differ
                        ' from the input in the last bit through floating-point rounding. An input
                        ' near Double.MaxValue overflows to Infinity at the multiply, and the
                        ' divide cannot bring it back.
                        Convert = ConvertNum1 * 1000 / 1000
                    Case 1
                        Convert = ConvertNum1 * 1000 / 100
                    Case 2
                        Convert = ConvertNum1 * 1000 / 1
                    Case 3
                        ' Dividing by 0.001 acts as a multiply by 1000, so going from index 3 to
                        ' index 0 scales by 1,000,000: an input of 2 gives 2000000.
                        Convert = ConvertNum1 * 1000 / 0.001
                    Case 4
                        Convert = ConvertNum1 * 1000 / 39.370078740157474
                    Case 5
                        Convert = ConvertNum1 * 1000 / 3.280839895013123
                    Case 6
                        Convert = ConvertNum1 * 1000 / 1.0936132983377076
                    ' Case Else takes index 7 and also any source index outside 0 to 7, including
                    ' negatives, so an unexpected index converts as the index-7 unit instead of
                    ' raising an error.
                    Case Else
                        Convert = ConvertNum1 * 1000 / 0.0006213711922373339
                End Select
            ' Index-1 target, multiplier 100: from index 0 (divisor 1000), 250 becomes 25.
            Case 1
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 100 / 1000
                    Case 1
                        Convert = ConvertNum1 * 100 / 100
                    Case 2
                        Convert = ConvertNum1 * 100 / 1
                    Case 3
                        Convert = ConvertNum1 * 100 / 0.001
                    Case 4
                        Convert = ConvertNum1 * 100 / 39.370078740157474
                    Case 5
                        Convert = ConvertNum1 * 100 / 3.280839895013123
                    Case 6
                        Convert = ConvertNum1 * 100 / 1.0936132983377076
                    Case Else
                        Convert = ConvertNum1 * 100 / 0.0006213711922373339
                End Select
            ' The index-2 target has multiplier 1, so each row here just divides by the source
            ' factor. This is the reference unit that every other length factor is measured
            ' against.
            Case 2
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 1 / 1000
                    Case 1
                        Convert = ConvertNum1 * 1 / 100
                    Case 2
                        Convert = ConvertNum1 * 1 / 1
                    Case 3
                        Convert = ConvertNum1 * 1 / 0.001
                    Case 4
                        Convert = ConvertNum1 * 1 / 39.370078740157474
                    Case 5
                        Convert = ConvertNum1 * 1 / 3.280839895013123
                    Case 6
                        Convert = ConvertNum1 * 1 / 1.0936132983377076
                    Case Else
                        Convert = ConvertNum1 * 1 / 0.0006213711922373339
                End Select
            ' Index-3 target, multiplier 0.001: from index 2, 1500 becomes 1.5, and from index 0,
            ' 1500 becomes 0.0015.
            Case 3
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 0.001 / 1000
                    Case 1
                        Convert = ConvertNum1 * 0.001 / 100
                    Case 2
                        Convert = ConvertNum1 * 0.001 / 1
                    Case 3
                        Convert = ConvertNum1 * 0.001 / 0.001
                    Case 4
                        Convert = ConvertNum1 * 0.001 / 39.370078740157474
                    Case 5
                        Convert = ConvertNum1 * 0.001 / 3.280839895013123
                    Case 6
                        Convert = ConvertNum1 * 0.001 / 1.0936132983377076
                    Case Else
                        Convert = ConvertNum1 * 0.001 / 0.0006213711922373339
                End Select
            ' Index-4 target: from index 5 the ratio 39.370078740157474 / 3.280839895013123 is 12,
            ' so 2 becomes 24 up to rounding.
            Case 4
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 39.370078740157474 / 1000
                    Case 1
                        Convert = ConvertNum1 * 39.370078740157474 / 100
                    Case 2
                        Convert = ConvertNum1 * 39.370078740157474 / 1
                    Case 3
                        Convert = ConvertNum1 * 39.370078740157474 / 0.001
                    Case 4
                        Convert = ConvertNum1 * 39.370078740157474 / 39.370078740157474
                    Case 5
                        Convert = ConvertNum1 * 39.370078740157474 / 3.280839895013123
                    Case 6
                        Convert = ConvertNum1 * 39.370078740157474 / 1.0936132983377076
                    Case Else
                        Convert = ConvertNum1 * 39.370078740157474 / 0.0006213711922373339
                End Select
            ' Index-5 target: from index 6 the ratio 3.280839895013123 / 1.0936132983377076 is 3,
            ' so 4 becomes 12 up to rounding.
            Case 5
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 3.280839895013123 / 1000
                    Case 1
                        Convert = ConvertNum1 * 3.280839895013123 / 100
                    Case 2
                        Convert = ConvertNum1 * 3.280839895013123 / 1
                    Case 3
                        Convert = ConvertNum1 * 3.280839895013123 / 0.001
                    Case 4
                        Convert = ConvertNum1 * 3.280839895013123 / 39.370078740157474
                    Case 5
                        Convert = ConvertNum1 * 3.280839895013123 / 3.280839895013123
                    Case 6
                        Convert = ConvertNum1 * 3.280839895013123 / 1.0936132983377076
                    Case Else
                        Convert = ConvertNum1 * 3.280839895013123 / 0.0006213711922373339
                End Select
            ' Index-6 target: from index 7 the ratio 1.0936132983377076 / 0.0006213711922373339 is
            ' 1760, so 1 becomes 1760 up to rounding.
            Case 6
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 1.0936132983377076 / 1000
                    Case 1
                        Convert = ConvertNum1 * 1.0936132983377076 / 100
                    Case 2
                        Convert = ConvertNum1 * 1.0936132983377076 / 1
                    Case 3
                        Convert = ConvertNum1 * 1.0936132983377076 / 0.001
                    Case 4
                        Convert = ConvertNum1 * 1.0936132983377076 / 39.370078740157474
                    Case 5
                        Convert = ConvertNum1 * 1.0936132983377076 / 3.280839895013123
                    Case 6
                        Convert = ConvertNum1 * 1.0936132983377076 / 1.0936132983377076
                    Case Else
                        Convert = ConvertNum1 * 1.0936132983377076 / 0.0006213711922373339
                End Select
            ' The target Case Else likewise takes index 7 and any out-of-range value, so a bad
            ' target index gives a result in index-7 units.
            Case Else
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 0.0006213711922373339 / 1000
                    Case 1
                        Convert = ConvertNum1 * 0.0006213711922373339 / 100
                    Case 2
                        Convert = ConvertNum1 * 0.0006213711922373339 / 1
                    Case 3
                        ' From index 3, the ratio 0.0006213711922373339 / 0.001 is about 0.6214,
                        ' so 10 becomes about 6.214.
                        Convert = ConvertNum1 * 0.0006213711922373339 / 0.001
                    Case 4
                        Convert = ConvertNum1 * 0.0006213711922373339 / 39.370078740157474
                    Case 5
                        Convert = ConvertNum1 * 0.0006213711922373339 / 3.280839895013123
                    Case 6
                        Convert = ConvertNum1 * 0.0006213711922373339 / 1.0936132983377076
                    Case Else
                        ' With both indices unmatched, the input is multiplied and divided by the
                        ' same factor, so it comes back unchanged up to rounding.
                        Convert = ConvertNum1 * 0.0006213711922373339 / 0.0006213711922373339
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Uses the same scheme and ByRef output as Length, but with nine factors relative to the
    ''' index-1 unit, whose factor is 1. Case Else here therefore means index 8 or any out-of-range
    ''' value, not index 7 as in Length. Example: Area(0, 1, 50000, r) computes 50000 * 1 / 10000,
    ''' giving r = 5.
    ''' </summary>
    Public Sub Area(ByVal ConvertFrom As Integer, ByVal ConvertTo As Integer, ByVal ConvertNum1 As Double, ByRef Convert As Double)
        ' The outer Select picks the target multiplier, and each inner block must list all nine
        ' source factors in the same order as the outer Cases.
        Select Case ConvertTo
            Case 0
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 10000 / 10000
                    Case 1
                        Convert = ConvertNum1 * 10000 / 1
                    Case 2
                        ' From index 2 (factor 0.000001) to index 0 (factor 10000) the scale is
                        ' 10^10, so moderate inputs give very large results: 3 becomes 3e10.
                        Convert = ConvertNum1 * 10000 / 0.000001
                    Case 3
                        Convert = ConvertNum1 * 10000 / 0.0001
                    Case 4
                        Convert = ConvertNum1 * 10000 / 1550.0031000062
                    Case 5
                        Convert = ConvertNum1 * 10000 / 10.763910416709722
                    Case 6
                        Convert = ConvertNum1 * 10000 / 1.1959900463010802
                    Case 7
                        Convert = ConvertNum1 * 10000 / 0.0002471053814671653
                    ' Case Else takes index 8 and any unmatched source index. Its divisor is the
                    ' smallest in the table and 10000 is the largest multiplier, so this row gives
                    ' the biggest scale-up in the method, about 2.59e10 per unit.
                    Case Else
                        Convert = ConvertNum1 * 10000 / 0.0000003861021585424458
                End Select
            ' The index-1 target has multiplier 1, the reference for the list, so each row is the
            ' input divided by the source factor.
            Case 1
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 1 / 10000
                    Case 1
                        Convert = ConvertNum1 * 1 / 1
                    Case 2
                        Convert = ConvertNum1 * 1 / 0.000001
                    Case 3
                        Convert = ConvertNum1 * 1 / 0.0001
                    Case 4
                        Convert = ConvertNum1 * 1 / 1550.0031000062
                    Case 5
                        Convert = ConvertNum1 * 1 / 10.763910416709722
                    Case 6
                        Convert = ConvertNum1 * 1 / 1.1959900463010802
                    Case 7
                        Convert = ConvertNum1 * 1 / 0.0002471053814671653
                    Case Else
                        Convert = ConvertNum1 * 1 / 0.0000003861021585424458
                End Select
            ' Index-2 target, multiplier 0.000001: from index 3 the ratio is 0.01, so 500 becomes
            ' 5.
            Case 2
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 0.000001 / 10000
                    Case 1
                        Convert = ConvertNum1 * 0.000001 / 1
                    Case 2
                        Convert = ConvertNum1 * 0.000001 / 0.000001
                    Case 3
                        Convert = ConvertNum1 * 0.000001 / 0.0001
                    Case 4
                        Convert = ConvertNum1 * 0.000001 / 1550.0031000062
                    Case 5
                        Convert = ConvertNum1 * 0.000001 / 10.763910416709722
                    Case 6
                        Convert = ConvertNum1 * 0.000001 / 1.1959900463010802
                    Case 7
                        Convert = ConvertNum1 * 0.000001 / 0.0002471053814671653
                    Case Else
                        Convert = ConvertNum1 * 0.000001 / 0.0000003861021585424458
                End Select
            ' Index-3 target: from index 2 the ratio 0.0001 / 0.000001 is 100, so 7 becomes 700.
            Case 3
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 0.0001 / 10000
                    Case 1
                        Convert = ConvertNum1 * 0.0001 / 1
                    Case 2
                        Convert = ConvertNum1 * 0.0001 / 0.000001
                    Case 3
                        Convert = ConvertNum1 * 0.0001 / 0.0001
                    Case 4
                        Convert = ConvertNum1 * 0.0001 / 1550.0031000062
                    Case 5
                        Convert = ConvertNum1 * 0.0001 / 10.763910416709722
                    Case 6
                        Convert = ConvertNum1 * 0.0001 / 1.1959900463010802
                    Case 7
                        Convert = ConvertNum1 * 0.0001 / 0.0002471053814671653
                    Case Else
                        Convert = ConvertNum1 * 0.0001 / 0.0000003861021585424458
                End Select
            ' Index-4 target: from index 5 the ratio 1550.0031000062 / 10.763910416709722 is 144,
            ' so 2 becomes 288 up to rounding.
            Case 4
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 1550.0031000062 / 10000
                    Case 1
                        Convert = ConvertNum1 * 1550.0031000062 / 1
                    Case 2
                        Convert = ConvertNum1 * 1550.0031000062 / 0.000001
                    Case 3
                        Convert = ConvertNum1 * 1550.0031000062 / 0.0001
                    Case 4
                        Convert = ConvertNum1 * 1550.0031000062 / 1550.0031000062
                    Case 5
                        Convert = ConvertNum1 * 1550.0031000062 / 10.763910416709722
                    Case 6
                        Convert = ConvertNum1 * 1550.0031000062 / 1.1959900463010802
                    Case 7
                        Convert = ConvertNum1 * 1550.0031000062 / 0.0002471053814671653
                    Case Else
                        Convert = ConvertNum1 * 1550.0031000062 / 0.0000003861021585424458
                End Select
            ' Index-5 target: from index 6 the ratio 10.763910416709722 / 1.1959900463010802 is 9,
            ' so 3 becomes 27 up to rounding.
            Case 5
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 10.763910416709722 / 10000
                    Case 1
                        Convert = ConvertNum1 * 10.763910416709722 / 1
                    Case 2
                        Convert = ConvertNum1 * 10.763910416709722 / 0.000001
                    Case 3
                        Convert = ConvertNum1 * 10.763910416709722 / 0.0001
                    Case 4
                        Convert = ConvertNum1 * 10.763910416709722 / 1550.0031000062
                    Case 5
                        Convert = ConvertNum1 * 10.763910416709722 / 10.763910416709722
                    Case 6
                        Convert = ConvertNum1 * 10.763910416709722 / 1.1959900463010802
                    Case 7
                        Convert = ConvertNum1 * 10.763910416709722 / 0.0002471053814671653
                    Case Else
                        Convert = ConvertNum1 * 10.763910416709722 / 0.0000003861021585424458
                End Select
            ' Index-6 target: from index 1 the input is multiplied by 1.1959900463010802 with
            ' divisor 1, so 10 becomes about 11.96.
            Case 6
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 1.1959900463010802 / 10000
                    Case 1
                        Convert = ConvertNum1 * 1.1959900463010802 / 1
                    Case 2
                        Convert = ConvertNum1 * 1.1959900463010802 / 0.000001
                    Case 3
                        Convert = ConvertNum1 * 1.1959900463010802 / 0.0001
                    Case 4
                        Convert = ConvertNum1 * 1.1959900463010802 / 1550.0031000062
                    Case 5
                        Convert = ConvertNum1 * 1.1959900463010802 / 10.763910416709722
                    Case 6
                        Convert = ConvertNum1 * 1.1959900463010802 / 1.1959900463010802
                    Case 7
                        Convert = ConvertNum1 * 1.1959900463010802 / 0.0002471053814671653
                    Case Else
                        Convert = ConvertNum1 * 1.1959900463010802 / 0.0000003861021585424458
                End Select
            ' Index-7 target: from index 1 the input is multiplied by 0.0002471053814671653, so
            ' 10000 becomes about 2.471.
            Case 7
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 0.0002471053814671653 / 10000
                    Case 1
                        Convert = ConvertNum1 * 0.0002471053814671653 / 1
                    Case 2
                        Convert = ConvertNum1 * 0.0002471053814671653 / 0.000001
                    Case 3
                        Convert = ConvertNum1 * 0.0002471053814671653 / 0.0001
                    Case 4
                        Convert = ConvertNum1 * 0.0002471053814671653 / 1550.0031000062
                    Case 5
                        Convert = ConvertNum1 * 0.0002471053814671653 / 10.763910416709722
                    Case 6
                        Convert = ConvertNum1 * 0.0002471053814671653 / 1.1959900463010802
                    Case 7
                        Convert = ConvertNum1 * 0.0002471053814671653 / 0.0002471053814671653
                    Case Else
                        Convert = ConvertNum1 * 0.0002471053814671653 / 0.0000003861021585424458
                End Select
            ' The target Case Else covers index 8 and every unmatched value. From index 7 the
            ' ratio 0.0000003861021585424458 / 0.0002471053814671653 is 0.0015625, so 640 becomes
            ' 1 up to rounding.
            Case Else
                Select Case ConvertFrom
                    Case 0
                        Convert = ConvertNum1 * 0.0000003861021585424458 / 10000
                    Case 1
                        Convert = ConvertNum1 * 0.0000003861021585424458 / 1
                    Case 2
                        Convert = ConvertNum1 * 0.0000003861021585424458 / 0.000001
                    Case 3
                        Convert = ConvertNum1 * 0.0000003861021585424458 / 0.0001
                    Case 4
                        Convert = ConvertNum1 * 0.0000003861021585424458 / 1550.0031000062
                    Case 5
                        Convert = ConvertNum1 * 0.0000003861021585424458 / 10.763910416709722
                    Case 6
                        Convert = ConvertNum1 * 0.0000003861021585424458 / 1.1959900463010802
                    Case 7
                        Convert = ConvertNum1 * 0.0000003861021585424458 / 0.0002471053814671653
                    Case Else
                        ' When both indices fall through to Case Else, the factor cancels and the
                        ' input returns unchanged apart from rounding, even if both indices were
                        ' out of range.
                        Convert = ConvertNum1 * 0.0000003861021585424458 / 0.0000003861021585424458
                End Select
        End Select
    End Sub
End Class
