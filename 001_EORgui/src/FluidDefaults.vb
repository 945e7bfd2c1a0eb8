''' <summary>
''' Default reservoir and fluid properties from depth, API gravity and what else is known, for the
''' "Calculate Optional Data" buttons of the model forms: gradients of 0.433 psi/ft and 0.017
''' deg F/ft, the bubble-point GOR and oil FVF correlations, and the oil and water viscosity
''' correlations that frmPolymer's button uses. Temperatures in deg F, pressures in psia.
''' </summary>
Module FluidDefaults

    Function PressureFromDepth(ByVal depth As Double) As Double
        Return 15.0# + depth * 0.433
    End Function

    Function TemperatureFromDepth(ByVal depth As Double) As Double
        Return 60.0# + depth * 0.017
    End Function

    ''' <summary>Gas gravity corrected to a 100 psig separator.</summary>
    Private Function SeparatorGravity(ByVal api As Double, ByVal temp As Double, ByVal sgg As Double) As Double
        Return sgg * (1.0# + 0.00005912 * api * temp * System.Math.Log(0.5640802092414996) / System.Math.Log(10.0#))
    End Function

    Function SolutionGOR(ByVal api As Double, ByVal temp As Double, ByVal pres As Double, ByVal sgg As Double) As Double
        Dim OFPBP, OMPBP, DPBPGBO As Double
        If api > 30.0# Then
            OFPBP = 0.0178
            OMPBP = 1.187
            DPBPGBO = 23.931
        Else
            OFPBP = 0.0362
            OMPBP = 1.0937
            DPBPGBO = 25.724
        End If
        Return OFPBP * SeparatorGravity(api, temp, sgg) * pres ^ OMPBP * Math.Exp(DPBPGBO * (api) / (temp + 460.0#))
    End Function

    Function OilFVF(ByVal api As Double, ByVal temp As Double, ByVal sgg As Double, ByVal gor As Double) As Double
        Dim c, m, n As Double
        Dim YGmb As Double = SeparatorGravity(api, temp, sgg)
        If api > 30.0# Then
            c = 0.000467
            m = 0.000011
            n = 0.000000001337
        Else
            c = 0.0004677
            m = 0.00001751
            n = -0.00000001811
        End If
        Return 1.0# + c * gor + m * (temp - 60) * (api / (YGmb)) + n * gor * (temp - 60) * (api / (YGmb))
    End Function

    Function WaterFVF(ByVal temp As Double, ByVal pres As Double) As Double
        Return 1 + 0.00012 * (temp - 60) + 0.000001 * (temp - 60) ^ 2.0# - 0.00000333 * pres
    End Function

    Function OilViscosity(ByVal api As Double, ByVal temp As Double, ByVal gor As Double) As Double
        Dim dead As Double = 10.0# ^ ((10.0# ^ (3.0324 - 0.02023 * api)) / temp ^ 1.163) - 1.0#
        Return 10.715 / (gor + 100.0#) ^ 0.515 * dead ^ (5.44 / (gor + 150.0#) ^ 0.338)  ' McCain
    End Function

    Function WaterViscosity(ByVal temp As Double) As Double
        Return Math.Exp(1.003 - 0.01479 * (temp) + 0.00001982 * (temp) ^ 2)
    End Function

End Module
