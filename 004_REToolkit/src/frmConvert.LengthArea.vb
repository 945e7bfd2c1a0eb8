' Converts a Double between units of length or of area, each unit picked by an integer index into
' a fixed table of scale factors. Length and Area both compute the result as the input times the
' target unit's factor divided by the source unit's factor. Every pair of units therefore passes
' through one common base whose factor is 1: index 2 for length and index 1 for area. The answer
' comes back through the ByRef Convert argument rather than a return value. Neither routine reads
' or writes form state, so calls may come in any order. Indexes beyond the listed cases, including
' negatives, land in the Case Else branches and are treated as the last unit of each table.
Partial Friend Class frmConvert
    Inherits System.Windows.Forms.Form

#Region "Length"
    ''' <summary>
    ''' Writes ConvertNum1, expressed in unit ConvertTo, into Convert. It uses the factors 1000,
    ''' 100, 1, 0.001, 39.370078740157474, 3.280839895013123, 1.0936132983377076 and
    ''' 0.0006213711922373339 for indexes 0 through 7. Every Select ends in Case Else, so Convert is
    ''' always assigned. No divisor is zero, so no exception arises, but a huge input can give
    ''' Infinity and a NaN input yields NaN.
    ''' </summary>
    Sub Length(ByVal ConvertFrom As Integer, ByVal ConvertTo As Integer, ByVal ConvertNum1 As Double, ByRef Convert As Double)
        ' The outer Select picks the multiplier by target index and the inner Select picks the
        ' divisor by source index. Adding a unit needs a new outer branch plus a new inner case in
        ' every branch, with the same factor in both places, or conversions stop being reversible.
        Select Case ConvertTo
            Case Is = 0
                Select Case ConvertFrom
                    Case Is = 0
                        ' Same unit in and out: multiplying by 1000 and then dividing by 1000
                        ' returns the input, though the result may differ from it in its last bits
                        ' through Double rounding.
                        Convert = (ConvertNum1 * 1000) / (1000)
                    Case Is = 1
                        Convert = (ConvertNum1 * 1000) / (100)
                    Case Is = 2
                        ' Worked example: from index 2 to index 0, the value 3 gives 3 * 1000 / 1
                        ' = 3000.
                        Convert = (ConvertNum1 * 1000) / (1)
                    Case Is = 3
                        ' Dividing by 0.001 is the largest step up in this table, so from index 3
                        ' to index 0 the value 2 becomes 2 * 1000 / 0.001, about 2,000,000 up to
                        ' rounding.
                        Convert = (ConvertNum1 * 1000) / (0.001)
                    Case Is = 4
                        Convert = (ConvertNum1 * 1000) / (39.370078740157474)
                    Case Is = 5
                        Convert = (ConvertNum1 * 1000) / (3.280839895013123)
                    Case Is = 6
                        Convert = (ConvertNum1 * 1000) / (1.0936132983377076)
                    ' Any ConvertFrom other than 0 to 6, including negatives and values above 7,
                    ' divides by the index-7 factor.
                    Case Else
                        Convert = (ConvertNum1 * 1000) / (0.0006213711922373339)
                End Select
            Case Is = 1
                Select Case ConvertFrom
                    Case Is = 0
                        ' From index 0 to index 1: 2500 * 100 / 1000 = 250, a step down by ten.
                        Convert = (ConvertNum1 * 100) / (1000)
                    Case Is = 1
                        Convert = (ConvertNum1 * 100) / (100)
                    Case Is = 2
                        Convert = (ConvertNum1 * 100) / (1)
                    Case Is = 3
                        Convert = (ConvertNum1 * 100) / (0.001)
                    Case Is = 4
                        Convert = (ConvertNum1 * 100) / (39.370078740157474)
                    Case Is = 5
                        Convert = (ConvertNum1 * 100) / (3.280839895013123)
                    Case Is = 6
                        Convert = (ConvertNum1 * 100) / (1.0936132983377076)
                    Case Else
                        Convert = (ConvertNum1 * 100) / (0.0006213711922373339)
                End Select
            Case Is = 2
                Select Case ConvertFrom
                    Case Is = 0
                        ' Index 2 is the base of the table, so multiplying by 1 leaves only the
                        ' divisor: 2500 from index 0 gives 2500 / 1000 = 2.5.
                        Convert = (ConvertNum1 * 1) / (1000)
                    Case Is = 1
                        Convert = (ConvertNum1 * 1) / (100)
                    Case Is = 2
                        Convert = (ConvertNum1 * 1) / (1)
                    Case Is = 3
                        Convert = (ConvertNum1 * 1) / (0.001)
                    Case Is = 4
                        ' From index 4 to index 2, an input of 39.370078740157474 becomes 1,
                        ' because the divisor is exactly that factor.
                        Convert = (ConvertNum1 * 1) / (39.370078740157474)
                    Case Is = 5
                        Convert = (ConvertNum1 * 1) / (3.280839895013123)
                    Case Is = 6
                        Convert = (ConvertNum1 * 1) / (1.0936132983377076)
                    Case Else
                        Convert = (ConvertNum1 * 1) / (0.0006213711922373339)
                End Select
            Case Is = 3
                Select Case ConvertFrom
                    Case Is = 0
                        ' Both factors are small-to-large here, so the value shrinks twice: 5000
                        ' from index 0 gives 5000 * 0.001 / 1000 = 0.005.
                        Convert = (ConvertNum1 * 0.001) / (1000)
                    Case Is = 1
                        Convert = (ConvertNum1 * 0.001) / (100)
                    Case Is = 2
                        Convert = (ConvertNum1 * 0.001) / (1)
                    Case Is = 3
                        Convert = (ConvertNum1 * 0.001) / (0.001)
                    Case Is = 4
                        Convert = (ConvertNum1 * 0.001) / (39.370078740157474)
                    Case Is = 5
                        Convert = (ConvertNum1 * 0.001) / (3.280839895013123)
                    Case Is = 6
                        Convert = (ConvertNum1 * 0.001) / (1.0936132983377076)
                    Case Else
                        Convert = (ConvertNum1 * 0.001) / (0.0006213711922373339)
                End Select
            Case Is = 4
                Select Case ConvertFrom
                    Case Is = 0
                        Convert = (ConvertNum1 * 39.370078740157474) / (1000)
                    Case Is = 1
                        Convert = (ConvertNum1 * 39.370078740157474) / (100)
                    Case Is = 2
                        Convert = (ConvertNum1 * 39.370078740157474) / (1)
                    Case Is = 3
                        Convert = (ConvertNum1 * 39.370078740157474) / (0.001)
                    Case Is = 4
                        Convert = (ConvertNum1 * 39.370078740157474) / (39.370078740157474)
                    Case Is = 5
                        ' Between two non-base indexes the result scales by the ratio of their
                        ' factors: 12 from index 5 gives 12 * 39.370078740157474 /
                        ' 3.280839895013123, about 144, since that ratio is about 12.
                        Convert = (ConvertNum1 * 39.370078740157474) / (3.280839895013123)
                    Case Is = 6
                        Convert = (ConvertNum1 * 39.370078740157474) / (1.0936132983377076)
                    Case Else
                        Convert = (ConvertNum1 * 39.370078740157474) / (0.0006213711922373339)
                End Select
            Case Is = 5
                Select Case ConvertFrom
                    Case Is = 0
                        Convert = (ConvertNum1 * 3.280839895013123) / (1000)
                    Case Is = 1
                        Convert = (ConvertNum1 * 3.280839895013123) / (100)
                    Case Is = 2
                        Convert = (ConvertNum1 * 3.280839895013123) / (1)
                    Case Is = 3
                        Convert = (ConvertNum1 * 3.280839895013123) / (0.001)
                    Case Is = 4
                        Convert = (ConvertNum1 * 3.280839895013123) / (39.370078740157474)
                    Case Is = 5
                        Convert = (ConvertNum1 * 3.280839895013123) / (3.280839895013123)
                    Case Is = 6
                        ' 3 from index 6 gives 3 * 3.280839895013123 / 1.0936132983377076, about
                        ' 9, as the factor ratio is about 3.
                        Convert = (ConvertNum1 * 3.280839895013123) / (1.0936132983377076)
                    Case Else
                        Convert = (ConvertNum1 * 3.280839895013123) / (0.0006213711922373339)
                End Select
            Case Is = 6
                Select Case ConvertFrom
                    Case Is = 0
                        Convert = (ConvertNum1 * 1.0936132983377076) / (1000)
                    Case Is = 1
                        Convert = (ConvertNum1 * 1.0936132983377076) / (100)
                    Case Is = 2
                        Convert = (ConvertNum1 * 1.0936132983377076) / (1)
                    Case Is = 3
                        Convert = (ConvertNum1 * 1.0936132983377076) / (0.001)
                    Case Is = 4
                        Convert = (ConvertNum1 * 1.0936132983377076) / (39.370078740157474)
                    Case Is = 5
                        Convert = (ConvertNum1 * 1.0936132983377076) / (3.280839895013123)
                    Case Is = 6
                        Convert = (ConvertNum1 * 1.0936132983377076) / (1.0936132983377076)
                    Case Else
                        Convert = (ConvertNum1 * 1.0936132983377076) / (0.0006213711922373339)
                End Select
            ' This Case Else catches every ConvertTo outside 0 to 6. A bad target index therefore
            ' yields the index-7 result rather than an error.
            Case Else
                Select Case ConvertFrom
                    Case Is = 0
                        Convert = (ConvertNum1 * 0.0006213711922373339) / (1000)
                    Case Is = 1
                        Convert = (ConvertNum1 * 0.0006213711922373339) / (100)
                    Case Is = 2
                        ' From the base index 2, the result is just the input times
                        ' 0.0006213711922373339.
                        Convert = (ConvertNum1 * 0.0006213711922373339) / (1)
                    Case Is = 3
                        Convert = (ConvertNum1 * 0.0006213711922373339) / (0.001)
                    Case Is = 4
                        Convert = (ConvertNum1 * 0.0006213711922373339) / (39.370078740157474)
                    Case Is = 5
                        Convert = (ConvertNum1 * 0.0006213711922373339) / (3.280839895013123)
                    Case Is = 6
                        Convert = (ConvertNum1 * 0.0006213711922373339) / (1.0936132983377076)
                    Case Else
                        ' Diagonal case for index 7; as in the other diagonal cases, multiplying
                        ' and then dividing returns the input up to rounding.
                        Convert = (ConvertNum1 * 0.0006213711922373339) / (0.0006213711922373339)
                End Select
        End Select
    End Sub
#End Region
#Region "Area"
    ''' <summary>
    ''' Area counterpart of Length, with nine factors: 10000, 1, 0.000001, 0.0001, 1550.0031000062,
    ''' 10.763910416709722, 1.1959900463010802, 0.0002471053814671653 and 3.861021585424458E-07 for
    ''' indexes 0 through 8. The result is computed the same way, as input times target factor over
    ''' source factor. Index 1 has factor 1 and acts as the base, and the output again goes only
    ''' through ByRef Convert.
    ''' </summary>
    Sub Area(ByVal ConvertFrom As Integer, ByVal ConvertTo As Integer, ByVal ConvertNum1 As Double, ByRef Convert As Double)
        ' Index 8 has no explicit case in either Select. It, and any other index outside 0 to 7,
        ' reaches Case Else and uses 3.861021585424458E-07.
        Select Case ConvertTo
            Case Is = 0
                Select Case ConvertFrom
                    Case Is = 0
                        Convert = (ConvertNum1 * 10000) / (10000)
                    Case Is = 1
                        ' From the base index 1 to index 0: 2 * 10000 / 1 = 20000.
                        Convert = (ConvertNum1 * 10000) / (1)
                    Case Is = 2
                        Convert = (ConvertNum1 * 10000) / (0.000001)
                    Case Is = 3
                        ' From index 3 to index 0, the value 1 gives 10000 / 0.0001, about
                        ' 100,000,000, one of the largest jumps this table produces.
                        Convert = (ConvertNum1 * 10000) / (0.0001)
                    Case Is = 4
                        Convert = (ConvertNum1 * 10000) / (1550.0031000062)
                    Case Is = 5
                        Convert = (ConvertNum1 * 10000) / (10.763910416709722)
                    Case Is = 6
                        Convert = (ConvertNum1 * 10000) / (1.1959900463010802)
                    Case Is = 7
                        Convert = (ConvertNum1 * 10000) / (0.0002471053814671653)
                    Case Else
                        ' A source index of 8, or any out-of-range source, divides by the smallest
                        ' factor. That multiplies the value by about 2.59 million times the target
                        ' factor.
                        Convert = (ConvertNum1 * 10000) / (3.861021585424458E-07)
                End Select
            Case Is = 1
                Select Case ConvertFrom
                    Case Is = 0
                        Convert = (ConvertNum1 * 1) / (10000)
                    Case Is = 1
                        Convert = (ConvertNum1 * 1) / (1)
                    Case Is = 2
                        Convert = (ConvertNum1 * 1) / (0.000001)
                    Case Is = 3
                        ' From index 3 to the base: 2 / 0.0001 gives about 20000.
                        Convert = (ConvertNum1 * 1) / (0.0001)
                    Case Is = 4
                        Convert = (ConvertNum1 * 1) / (1550.0031000062)
                    Case Is = 5
                        Convert = (ConvertNum1 * 1) / (10.763910416709722)
                    Case Is = 6
                        Convert = (ConvertNum1 * 1) / (1.1959900463010802)
                    Case Is = 7
                        Convert = (ConvertNum1 * 1) / (0.0002471053814671653)
                    Case Else
                        Convert = (ConvertNum1 * 1) / (3.861021585424458E-07)
                End Select
            Case Is = 2
                Select Case ConvertFrom
                    Case Is = 0
                        ' From index 0 to index 2 the value is multiplied by 0.000001 and divided
                        ' by 10000, a drop by a factor of ten billion.
                        Convert = (ConvertNum1 * 0.000001) / (10000)
                    Case Is = 1
                        Convert = (ConvertNum1 * 0.000001) / (1)
                    Case Is = 2
                        Convert = (ConvertNum1 * 0.000001) / (0.000001)
                    Case Is = 3
                        Convert = (ConvertNum1 * 0.000001) / (0.0001)
                    Case Is = 4
                        Convert = (ConvertNum1 * 0.000001) / (1550.0031000062)
                    Case Is = 5
                        Convert = (ConvertNum1 * 0.000001) / (10.763910416709722)
                    Case Is = 6
                        Convert = (ConvertNum1 * 0.000001) / (1.1959900463010802)
                    Case Is = 7
                        Convert = (ConvertNum1 * 0.000001) / (0.0002471053814671653)
                    Case Else
                        Convert = (ConvertNum1 * 0.000001) / (3.861021585424458E-07)
                End Select
            Case Is = 3
                Select Case ConvertFrom
                    Case Is = 0
                        Convert = (ConvertNum1 * 0.0001) / (10000)
                    Case Is = 1
                        Convert = (ConvertNum1 * 0.0001) / (1)
                    Case Is = 2
                        Convert = (ConvertNum1 * 0.0001) / (0.000001)
                    Case Is = 3
                        Convert = (ConvertNum1 * 0.0001) / (0.0001)
                    Case Is = 4
                        Convert = (ConvertNum1 * 0.0001) / (1550.0031000062)
                    Case Is = 5
                        Convert = (ConvertNum1 * 0.0001) / (10.763910416709722)
                    Case Is = 6
                        Convert = (ConvertNum1 * 0.0001) / (1.1959900463010802)
                    Case Is = 7
                        Convert = (ConvertNum1 * 0.0001) / (0.0002471053814671653)
                    Case Else
                        Convert = (ConvertNum1 * 0.0001) / (3.861021585424458E-07)
                End Select
            Case Is = 4
                Select Case ConvertFrom
                    Case Is = 0
                        Convert = (ConvertNum1 * 1550.0031000062) / (10000)
                    Case Is = 1
                        ' From the base index 1, the value 1 becomes 1550.0031000062.
                        Convert = (ConvertNum1 * 1550.0031000062) / (1)
                    Case Is = 2
                        Convert = (ConvertNum1 * 1550.0031000062) / (0.000001)
                    Case Is = 3
                        Convert = (ConvertNum1 * 1550.0031000062) / (0.0001)
                    Case Is = 4
                        Convert = (ConvertNum1 * 1550.0031000062) / (1550.0031000062)
                    Case Is = 5
                        ' Between two non-base indexes the result is the factor ratio: 1 from
                        ' index 5 gives 1550.0031000062 / 10.763910416709722, about 144.
                        Convert = (ConvertNum1 * 1550.0031000062) / (10.763910416709722)
                    Case Is = 6
                        Convert = (ConvertNum1 * 1550.0031000062) / (1.1959900463010802)
                    Case Is = 7
                        Convert = (ConvertNum1 * 1550.0031000062) / (0.0002471053814671653)
                    Case Else
                        Convert = (ConvertNum1 * 1550.0031000062) / (3.861021585424458E-07)
                End Select
            Case Is = 5
                Select Case ConvertFrom
                    Case Is = 0
                        Convert = (ConvertNum1 * 10.763910416709722) / (10000)
                    Case Is = 1
                        Convert = (ConvertNum1 * 10.763910416709722) / (1)
                    Case Is = 2
                        Convert = (ConvertNum1 * 10.763910416709722) / (0.000001)
                    Case Is = 3
                        Convert = (ConvertNum1 * 10.763910416709722) / (0.0001)
                    Case Is = 4
                        Convert = (ConvertNum1 * 10.763910416709722) / (1550.0031000062)
                    Case Is = 5
                        Convert = (ConvertNum1 * 10.763910416709722) / (10.763910416709722)
                    Case Is = 6
                        ' 1 from index 6 gives 10.763910416709722 / 1.1959900463010802, about 9.
                        Convert = (ConvertNum1 * 10.763910416709722) / (1.1959900463010802)
                    Case Is = 7
                        Convert = (ConvertNum1 * 10.763910416709722) / (0.0002471053814671653)
                    Case Else
                        Convert = (ConvertNum1 * 10.763910416709722) / (3.861021585424458E-07)
                End Select
            Case Is = 6
                Select Case ConvertFrom
                    Case Is = 0
                        Convert = (ConvertNum1 * 1.1959900463010802) / (10000)
                    Case Is = 1
                        Convert = (ConvertNum1 * 1.1959900463010802) / (1)
                    Case Is = 2
                        Convert = (ConvertNum1 * 1.1959900463010802) / (0.000001)
                    Case Is = 3
                        Convert = (ConvertNum1 * 1.1959900463010802) / (0.0001)
                    Case Is = 4
                        Convert = (ConvertNum1 * 1.1959900463010802) / (1550.0031000062)
                    Case Is = 5
                        Convert = (ConvertNum1 * 1.1959900463010802) / (10.763910416709722)
                    Case Is = 6
                        Convert = (ConvertNum1 * 1.1959900463010802) / (1.1959900463010802)
                    Case Is = 7
                        Convert = (ConvertNum1 * 1.1959900463010802) / (0.0002471053814671653)
                    Case Else
                        Convert = (ConvertNum1 * 1.1959900463010802) / (3.861021585424458E-07)
                End Select
            Case Is = 7
                Select Case ConvertFrom
                    Case Is = 0
                        Convert = (ConvertNum1 * 0.0002471053814671653) / (10000)
                    Case Is = 1
                        ' From the base index 1, the value 10000 becomes 10000 *
                        ' 0.0002471053814671653, about 2.47.
                        Convert = (ConvertNum1 * 0.0002471053814671653) / (1)
                    Case Is = 2
                        Convert = (ConvertNum1 * 0.0002471053814671653) / (0.000001)
                    Case Is = 3
                        Convert = (ConvertNum1 * 0.0002471053814671653) / (0.0001)
                    Case Is = 4
                        Convert = (ConvertNum1 * 0.0002471053814671653) / (1550.0031000062)
                    Case Is = 5
                        Convert = (ConvertNum1 * 0.0002471053814671653) / (10.763910416709722)
                    Case Is = 6
                        Convert = (ConvertNum1 * 0.0002471053814671653) / (1.1959900463010802)
                    Case Is = 7
                        Convert = (ConvertNum1 * 0.0002471053814671653) / (0.0002471053814671653)
                    Case Else
                        ' 1 from index 8 gives 0.0002471053814671653 / 3.861021585424458E-07,
                        ' about 640.
                        Convert = (ConvertNum1 * 0.0002471053814671653) / (3.861021585424458E-07)
                End Select
            ' Every ConvertTo other than 0 to 7 lands here and converts into the index-8 unit,
            ' including negative indexes.
            Case Else
                Select Case ConvertFrom
                    Case Is = 0
                        Convert = (ConvertNum1 * 3.861021585424458E-07) / (10000)
                    Case Is = 1
                        Convert = (ConvertNum1 * 3.861021585424458E-07) / (1)
                    Case Is = 2
                        Convert = (ConvertNum1 * 3.861021585424458E-07) / (0.000001)
                    Case Is = 3
                        Convert = (ConvertNum1 * 3.861021585424458E-07) / (0.0001)
                    Case Is = 4
                        Convert = (ConvertNum1 * 3.861021585424458E-07) / (1550.0031000062)
                    Case Is = 5
                        Convert = (ConvertNum1 * 3.861021585424458E-07) / (10.763910416709722)
                    Case Is = 6
                        Convert = (ConvertNum1 * 3.861021585424458E-07) / (1.1959900463010802)
                    Case Is = 7
                        Convert = (ConvertNum1 * 3.861021585424458E-07) / (0.0002471053814671653)
                    Case Else
                        ' Diagonal case for index 8; the input comes back up to Double rounding.
                        Convert = (ConvertNum1 * 3.861021585424458E-07) / (3.861021585424458E-07)
                End Select
        End Select
    End Sub
#End Region

End Class
