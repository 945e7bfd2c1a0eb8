''' <summary>
''' Keeps program-wide state in public module fields, together with the routines that use it. Each
''' black-oil function picks a formula by an exact name string and returns a bubble point, solution
''' GOR, Bo, Co or viscosity. PbCalc and GORCalc also overwrite the shared OilGravity, and GORCalc
''' inverts PbCalc. NpN_GOR chains those functions with Zfactor, Bg and the relative permeability
''' functions over 51 falling pressures; it reads ResTi, ResPa, Swc, the correlation names and
''' NpbRF, so these must be set first. The fitting routines share NTerms, NPts, DataX2, DataY2, X2,
''' Y2, AA and ABDEV, and write Params.
''' </summary>
Module Shared_Variables

#Region "Application"
    Public LICENSEDTO, COMPANY, PRODUCTID, VERSIONID, LICENSEID As String
    ''' <summary>
    ''' Evaluated once, when the module is first used, so the end year is the clock's year at that
    ''' moment and stays fixed for the rest of the run.
    ''' </summary>
    Public CopyRightString As String = "Copyright © 2005-" & Format(Now, "yyyy") & " Northwind Reservoir Software Inc.  All rights reserved."
    Public VERSIONNumber As Double = 1.5
    Public DisplayTheme As Integer

    ''' <summary>
    ''' Both are captured at module start-up. curC keeps the culture in force then, even if the
    ''' thread culture changes later, while invC gives parsing and formatting that do not depend on
    ''' culture.
    ''' </summary>
    Public invC As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
    Public curC As Globalization.CultureInfo = Globalization.CultureInfo.CurrentCulture
    ''' <summary>
    ''' Lets a parse accept surrounding blanks, a leading or trailing sign, a decimal point, group
    ''' separators and an exponent, so text such as " -1,234.5E2 " is read. Currency symbols,
    ''' parentheses and hex digits are still refused.
    ''' </summary>
    Public AllNumberStyles As Globalization.NumberStyles = Globalization.NumberStyles.AllowLeadingWhite Or Globalization.NumberStyles.AllowTrailingWhite Or Globalization.NumberStyles.AllowLeadingSign Or Globalization.NumberStyles.AllowTrailingSign Or Globalization.NumberStyles.AllowDecimalPoint Or Globalization.NumberStyles.AllowThousands Or Globalization.NumberStyles.AllowExponent

#End Region

#Region "Global Chart Settings"
    Public AxisUnits As Integer
    Public ChartCumulatives As Boolean = True
    Public SeriesLabels As Boolean = True
    Public DisplayTitle As Boolean

#Region "Font Settings"

    Public ReportFontSize As Single
    Public ReportFont As String
    Public AxisFontSize As Single
    Public AxisFont As String
    Public LegendFont As String
    Public LegendFontSize As Single
    Public LegendType As String
    Public LegendDock As String
    Public LegendAlign As String
    Public LegendPlace As String

#End Region

#Region "Chart Formatting"

    Public ChartBackColor As Color
    Public ChartBackGradientEndColor As Color
    Public ChartBackGradientType As Integer
    Public ChartTitlesColor As Color
    Public ChartAxisXLineColor As Color
    Public ChartAxisXMajorGridLineColor As Color
    Public ChartAxisXLineStyle As Integer
    Public ChartAxisXMajorGridLineStyle As Integer
    Public ChartAxisXLineWidth As Integer
    Public ChartAxisXMajorGridLineWidth As Integer
    Public ChartAxisYLineColor As Color
    Public ChartAxisYMajorGridLineColor As Color
    Public ChartAxisYLineStyle As Integer
    Public ChartAxisYMajorGridLineStyle As Integer
    Public ChartAxisYLineWidth As Integer
    Public ChartAxisYMajorGridLineWidth As Integer
    Public ChartBorderColor As Color
    Public ChartBorderStyle As Integer
    Public ChartBorderWidth As Integer
    Public ChartShadowOffset As Integer
    Public ChartChartBackColor As Color
    Public ChartChartBackGradientEndColor As Color
    Public ChartLabelColor As Color
    Public ChartAxisLabelColor As Color
    Public ChartChartBackGradientType As Integer
    Public Transparent As Boolean

    Public ChartTitle, TitleFont As String
    Public TitleFontSize As Single
    Public ChartTitleFontColor As Color
    Public ChartTitleBorderColor As Color
    Public ChartTitleBackColor As Color
    Public ChartTitleAlignment As Integer
    Public ChartTitleBorderWidth As Integer
    Public ChartTitleBackColorTransparent As Boolean
    Public ChartTitleSkinStyle As Integer
    Public ChartTitleSkinStartColor As Color
    Public ChartTitleSkinEndColor As Color
    Public ChartTitleSkinGradient As Integer

#End Region

#Region "Series Formatting"

    Public Y2SeriesNumber As Integer
    Public SeriesShadowOffset As Integer
    Public OilColor As Color
    Public GasColor As Color
    Public WaterProdColor As Color
    Public LiquidColor As Color
    Public WaterInjColor As Color
    Public GasInjColor As Color
    Public GasCompColor As Color
    Public GasSalesColor As Color
    Public WellSeriesColor As Color
    Public SeriesBackGradientType As Integer
    Public SeriesEndColor As Color
    Public SeriesLabelColor As Color
    Public SeriesBorderColor As Color
    Public SeriesFont As String
    Public SeriesFontSize As Single
    Public SeriesFontColor As Color
    Public SeriesPosition As String
    Public SeriesAngle As Integer
    Public SeriesDecimals As Integer

    Public SelectPDRateColor As Color

#End Region

#End Region

#Region "Unit Conversions"

    ''' <summary>
    ''' Most factors come in forward and reverse pairs: multiply a value in the first unit to get
    ''' the second, e.g. 10 inches times inchtocm gives 25.4 cm. Each reverse Double member is
    ''' computed from the same literal at compile time, while the Decimal members are written out as
    ''' literals. A Decimal constant multiplied by a Double variable yields a Double.
    ''' </summary>
    Public Const inchtocm As Double = 2.54
    Public Const cmtoinch As Double = 1 / 2.54
    Public Const metre2tofeet2 As Decimal = 10.7639104167097D
    Public Const feet2tometre2 As Decimal = 0.0929030400000001925426652365D

    ''' <summary>
    ''' One-way factors to square feet, with no reverse partner here; 2 acres times acrestofeet2
    ''' gives 87,120 square feet.
    ''' </summary>
    Public Const acrestofeet2 As Decimal = 43560
    Public Const miles2tofeet2 As Decimal = 27878400

    Public Const feettometre As Double = 0.3048
    Public Const metretofeet As Double = 1 / 0.3048

    Public Const metre3tobbl As Decimal = 6.2898104115282D
    Public Const bbltometre3 As Decimal = 0.1589873040000001529501109027D

    Public Const metre3tofeet3 As Decimal = 35.3146667214886D
    Public Const feet3tometre3 As Decimal = 0.028316846591999992182374157D

    Public Const bbltofeet3 As Decimal = 5.6145836537079967821165915436D
    Public Const feet3tobbl As Decimal = 0.178107596516008378510509979D

    ''' <summary>
    ''' bartopsi is computed from the same literal, so the pair round-trips: 1000 psi times psitobar
    ''' is 68.94747 bar, and that times bartopsi gives 1000 again, up to rounding.
    ''' </summary>
    Public Const psitobar As Double = 0.06894747
    Public Const bartopsi As Double = 1 / (0.06894747)

    ''' <summary>
    ''' lbstokg equals 1 / 2.205, so it is the exact inverse of kgtolbs: 2.205 lbs times lbstokg
    ''' gives 1 kg.
    ''' </summary>
    Public Const lbstokg As Decimal = 0.453514739229025D
    Public Const kgtolbs As Decimal = 2.205D

#End Region

#Region "Form Variables"

#Region "Business Activity"

    Public FieldName As String
    Public FieldArea As Double
    ''' <summary>
    ''' Declared without bounds, so these arrays stay Nothing until something ReDims them, and
    ''' indexing them before that throws.
    ''' </summary>
    Public rpt_OilProd() As Double
    Public rpt_CumOilProd() As Double
    Public TotalMonths As Integer
    Public Months() As Date
    Public StartDate As Date

#End Region

#Region "Physical Characteristics"

    Public NoWellSched As Integer
    Public Pb_Calculated As Double
    Public Boi_Calculated As Double
    Public Bob_Calculated As Double
    Public Co_Calculated As Double
    Public Uo_Calculated As Double

#End Region

#End Region

#Region "Forecast"

#Region "M B Inputs"

    Public ProfileType As String = "Field"
    Public ProfileUnits As String = "Oilfield"
    Public ProfileFrequency As String = "Annual"

    Public FieldType As String = "Oil"
    Public DeclineType As String = "Exponential"

#Region "Economic Variables"

#End Region

#End Region

#Region "Forecast Arrays"

#Region "Forecast Data"

    Public NIters As Integer = 10000
    Public FitTolerance As Double = 0.0001
    ''' <summary>
    ''' Per-term fitting settings, indexed 1 to NTerms with slot 0 left unused. GetLVals reads func,
    ''' power, n and Inv for term i, and LLSqFit writes the solved coefficient of term i into
    ''' Params(i). With an upper bound of 20, NTerms can't exceed 20.
    ''' </summary>
    Public Params(20) As Double
    Public func(20) As Integer
    Public power(20) As Double
    Public n(20) As Double
    Public Inv(20) As Boolean
    Public FixQi As Boolean = False

#End Region

#Region "Economics"

#End Region

#End Region

#End Region

#Region "Reservoir Engineering"

#Region "Arrays"

    ''' <summary>
    ''' Visual Basic bounds are upper indexes, so each of these holds 2401 slots, 0 to 2400.
    ''' </summary>
    Public monthly_OilProd(2400) As Double
    Public monthly_CumOilProd(2400) As Double
    Public DaysperMonth(2400) As Double
    Public calcDate(150) As Date
    Public calcNoWells(150) As Integer
    Public calcWellName(150) As String
    ''' <summary>
    ''' Each g-array holds 51 entries: index 0 for the bubble-point state and 1 to 50 for the
    ''' pressure steps that NpN_GOR fills. gAp, gBp, gCp and gDSo are only written from index 1.
    ''' </summary>
    Public gPressure(50) As Double
    Public gRs(50) As Double
    Public gBo(50) As Double
    Public gBg(50) As Double
    Public gUo(50) As Double
    Public gZfactor(50) As Double
    Public gUg(50) As Double
    Public gAp(50) As Double
    Public gBp(50) As Double
    Public gCp(50) As Double
    Public gSo1(50) As Double
    ''' <summary>
    ''' gkrgkro has one extra slot because NpN_GOR averages entries i and i+1 when it builds gGOR,
    ''' and it fills index 51 with a copy of index 50 for that purpose.
    ''' </summary>
    Public gkrgkro(51) As Double
    Public gDSo(50) As Double
    Public gSo2(50) As Double
    Public gNpN(50) As Double
    Public gGOR(50) As Double

#End Region

    ''' <summary>
    ''' Shared inputs read by NpN_GOR and the pseudo-critical routines. ResTi is the temperature
    ''' used at every step and ResPa the pressure at the last step. N2, CO2 and H2S are percentages,
    ''' divided by 100 in PseudoPc1 and PseudoTc1. OilGravity is overwritten by each call to PbCalc
    ''' or GORCalc.
    ''' </summary>
    Public ResPa, ResPi, ResTi, APIGravity, OilGravity, GasGravity, WaterGravity, SepP, SepT, GOR, N2, CO2, H2S, Cw, Cf As Double
    ''' <summary>
    ''' End points fed to kro and krg from NpN_GOR; Swc also sets the starting oil saturation 1 -
    ''' Swc there.
    ''' </summary>
    Public krgep, Swc, Sor, Sgc As Double
    ''' <summary>
    ''' Names that select a branch in the correlation functions. They are matched by exact,
    ''' case-sensitive string equality, and a name that no branch knows leaves the result Nothing.
    ''' </summary>
    Public PbCorrelation, BoCorrelation, CoCorrelation, UoCorrelation As String

#Region "Fluid Properties"

    ''' <summary>
    ''' Interpolates water surface tension in temperature between curves built for 74 and 280. Below
    ''' 74 the 74 curve is used, and from 280 up the 280 curve is used.
    ''' </summary>
    Public Function WatSurfTens(ByVal ResP As Double, ByVal ResT As Double) As Object

        ' Both end curves are evaluated at the given pressure and then blended in temperature over
        ' the 206-wide span from 74 to 280. At ResP 1000 they give about 62.65 and 44.46, so ResT
        ' 177 yields about 53.56. The result is held as a Single and returned boxed as Object.
        Dim Sw74, Sw280 As Single
        Sw74 = 75 - 1.108 * ResP ^ 0.349
        Sw280 = 53 - 0.1048 * ResP ^ 0.637
        Dim SwT As Single = Sw74 - (ResT - 74) * (Sw74 - Sw280) / 206
        If ResT < 74 Then SwT = Sw74
        If ResT >= 280 Then SwT = Sw280
        Return SwT

    End Function

    Public Function RhowCalc(ByVal Salinity As Double, ByVal Bw As Double) As Double

        Dim Rhow As Double
        ' Salinity is scaled down by 10000 before the quadratic is applied. A salinity of 100000
        ' gives S = 10 and about 66.93 before dividing by Bw; zero salinity gives 62.386. CwCalc
        ' calls this with Bw = 1.
        Dim S As Double = Salinity / 10000
        Rhow = 62.386 + 0.438603 * S + 0.00160074 * S ^ 2
        Return Rhow / Bw

    End Function

    Public Function CwCalc(ByVal ResP As Double, ByVal ResT As Double, ByVal Salinity As Double) As Object

        Dim C(3) As Double
        C(0) = 7.033
        C(1) = 0.5415
        C(2) = -537
        C(3) = 403300
        ' Cs rescales salinity by the density ratio from RhowCalc with Bw fixed at 1, so zero
        ' salinity gives Cs = 0.
        Dim Cs As Single = RhowCalc(Salinity, 1) / 62.386 * Salinity
        ' The result is the reciprocal of a linear sum. With no salt, ResP 3000 and ResT 200, the
        ' sum is 316,999, giving about 3.15E-6.
        Return 1 / (C(0) * ResP + C(1) * Cs + C(2) * ResT + C(3))

    End Function

    Public Function GWRCalc(ByVal ResP As Double, ByVal ResT As Double, ByVal Salinity As Double) As Object

        Dim A, B, C, Rsw As Double
        Dim S As Double = Salinity / 10000
        ' A, B and C depend on temperature only, which makes the fresh-water value a quadratic in
        ' pressure.
        A = 8.15839 - 0.0612265 * ResT + 0.000191663 * ResT ^ 2 - 0.00000021654 * ResT ^ 3
        B = 0.0101021 - 0.0000744241 * ResT + 0.000000305553 * ResT ^ 2 - 0.000000000294883 * ResT ^ 3
        C = -0.0000001 * (9.02505 - 0.130237 * ResT + 0.000853425 * ResT ^ 2 - 0.00000234122 * ResT ^ 3 + 0.00000000237049 * ResT ^ 4)
        Rsw = A + B * ResP + C * ResP ^ 2
        ' The salt factor is ten raised to a negative exponent, so it is exactly 1 at zero
        ' salinity and shrinks the fresh-water value as salinity rises.
        Return Rsw * 10 ^ (-0.0840655 * S * ResT ^ (-0.285854))

    End Function

    Public Function BwCalc(ByVal ResP As Double, ByVal ResT As Double, ByVal Salinity As Double) As Double

        Dim A(7) As Double
        A(1) = -0.010001
        A(2) = 0.000133391
        A(3) = 0.00000055064
        A(4) = -0.00000000195301
        A(5) = -1.72834E-13
        A(6) = -0.000000358922
        A(7) = -0.000000000225341
        Dim dVwp As Double
        ' The temperature term and the pressure term are applied as separate factors. At ResT 60
        ' and ResP 0 the temperature term is about -0.0000152 and the pressure term is 0, giving
        ' roughly 0.99998.
        Dim dVwt As Double = A(1) + A(2) * ResT + A(3) * ResT * ResT
        dVwp = A(4) * ResP * ResT + A(5) * ResP * ResP * ResT + A(6) * ResP + A(7) * ResP * ResP
        Return (1 + dVwp) * (1 + dVwt)

    End Function

    Public Function MuwCalc(ByVal ResP As Double, ByVal ResT As Double, ByVal Salinity As Double) As Object

        Dim A, B, Mu1 As Double
        Dim S As Double = Salinity / 10000
        ' A and B are polynomials in S = salinity / 10000. The base value A * ResT^-B is then
        ' scaled by a quadratic pressure factor that equals 0.9994 at zero pressure. Fresh water
        ' at ResT 200 gives a base of about 0.288.
        A = 109.574 - 8.40564 * S + 0.313314 * S ^ 2 + 0.00872213 * S ^ 3
        B = 1.12166 - 0.0263951 * S + 0.000679461 * S ^ 2 + 0.0000547119 * S ^ 3 - 0.00000155586 * S ^ 4
        Mu1 = A * ResT ^ (-B)
        Return Mu1 * (0.9994 + 0.000040295 * ResP + 0.0000000031062 * ResP ^ 2)

    End Function

    Public Function kro(ByVal Swc As Object, ByVal Sor As Object, ByVal So As Object) As Object

        ' Zero when So equals Sor, and 0.98372 when So reaches 1 - Swc. The arguments are Object,
        ' so the arithmetic is late-bound and runs on whatever numeric types are passed.
        Return 0.98372 * (So / (1 - Swc)) ^ 4 * ((So - Sor) / (1 - Swc - Sor)) ^ 2

    End Function

    Public Function krg(ByVal Swc As Object, ByVal Sor As Object, ByVal Sgc As Object, ByVal krgep As Object, ByVal Sg As Object) As Object

        ' Scaled by krgep and zero at Sg = Sgc. Below Sgc the second, linear term is negative and
        ' can outweigh the squared term, which is why NpN_GOR sets a negative krg/kro ratio to 0.
        Return 1.1072 * ((Sg - Sgc) / (1 - Swc)) ^ 2 * krgep + 2.7794 * (Sor * (Sg - Sgc) / (1 - Swc)) * krgep

    End Function

    Public Function PbCalc(ByVal APIGravity As Double, ByVal GasGravity As Decimal, ByVal ResT As Double, ByVal GOR As Double, ByVal Correlation As String) As Object

        ' Every call overwrites the shared OilGravity with the specific gravity derived from
        ' APIGravity before any branch runs; API 35 gives about 0.8498.
        OilGravity = 141.5 / (APIGravity + 131.5)
        Dim Pb As Object = Nothing
        Dim Mo, Yg As Double
        Dim C1, C2, C3 As Decimal
        Dim PbStar As Object
        Dim Fmc, Bob, Hm, Xp As Double
        Dim Apb As Double

        ' The branch is chosen by exact string equality on Correlation. A name not listed leaves
        ' Pb as Nothing, which the caller gets back as the Object result.
        If Correlation = "Standing" Then
            Pb = 18 * (GOR / GasGravity) ^ 0.83 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity)
        ElseIf Correlation = "Lasater" Then
            ' Mo is chosen by whether API exceeds 40, and Yg then switches formulas at 0.6. For
            ' API 35, Mo is 280, and with GOR 500 Yg is about 0.554, so the exponential form is
            ' used.
            If APIGravity > 40 Then
                Mo = 73110 * APIGravity ^ (-1.562)
            Else
                Mo = 630 - 10 * APIGravity
            End If
            Yg = GOR / 379.3 / (GOR / 379.3 + 350 * OilGravity / Mo)
            If Yg > 0.6 Then
                Pb = (8.26 * Yg ^ 3.56 + 1.95) * (ResT + 460) / GasGravity
            Else
                Pb = (0.679 * Math.Exp(2.786 * Yg) - 0.323) * (ResT + 460) / GasGravity
            End If
        ElseIf Correlation = "Vasquez-Beggs" Then
            ' The API 30 switch picks one of two constant sets. GORCalc uses the same sets in the
            ' forward form, so for this name the two functions invert each other exactly.
            If APIGravity > 30 Then
                C1 = 0.0178D
                C2 = 1.187D
                C3 = 23.931D
            Else
                C1 = 0.0362D
                C2 = 1.0937D
                C3 = 25.724D
            End If
            Pb = (GOR / (C1 * GasGravity * Math.Exp(C3 * APIGravity / (ResT + 460)))) ^ (1 / C2)
        ElseIf Correlation = "Glaso" Then
            ' Pb is 10 raised to a quadratic in log10(PbStar). This code has no closed-form
            ' inverse for it, so GORCalc finds Rs for this name by bisection on this branch.
            PbStar = (GOR / GasGravity) ^ 0.816 * ResT ^ 0.172 / APIGravity ^ 0.989
            Pb = 10 ^ (1.7669 + 1.7447 * Math.Log10(PbStar) - 0.30218 * Math.Log10(PbStar) ^ 2)
        ElseIf Correlation = "Al-Marhoun" Then
            Pb = 0.00538088 * GOR ^ 0.715082 * GasGravity ^ (-1.87784) * OilGravity ^ 3.1437 * (ResT + 460) ^ 1.32657
        ElseIf Correlation = "McCain" Then
            ' Fmc is the same grouping as the Standing branch without the factor 18, and Pb is
            ' linear in it. GORCalc undoes this with Fmc = Pbub / 18.2 + 1.4.
            Fmc = (GOR / GasGravity) ^ 0.83 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity)
            Pb = 18.2 * (Fmc - 1.4)
        ElseIf Correlation = "Dokla-Osman" Then
            Pb = 8363.86 * GasGravity ^ (-1.01049) * OilGravity ^ 0.107991 * (ResT + 460) ^ (-0.952584) * GOR ^ 0.724047
        ElseIf Correlation = "Farshad" Then
            Pb = 64.14 * (GOR ^ 0.6343 * GasGravity ^ (-1.15036) * 10 ^ (0.000335 * ResT - 0.00797 * APIGravity) - 7.2818)
        ElseIf Correlation = "DeGhetto" Then
            ' API edges at 10, 22.3 and 31.1 pick one of four forms, with each edge value falling
            ' into the lower band. GORCalc, CoCalc and MuoCalc use the same edges for this name.
            If APIGravity <= 10 Then
                Pb = 10.7025 * (GOR / GasGravity) ^ 0.8986340762041697 / 10 ^ (0.0169 * APIGravity - 0.00156 * ResT)
            ElseIf APIGravity <= 22.3 Then
                Pb = (56.434 * GOR / (GasGravity * 10 ^ (10.9267 * APIGravity / (ResT + 460)))) ^ 0.829393713195654
            ElseIf APIGravity <= 31.1 Then
                Pb = (GOR / (0.10084 * GasGravity ^ 0.2556 * 10 ^ (7.4576 * APIGravity / (ResT + 460)))) ^ 1.0133765707336846
            Else
                Pb = (GOR / (0.01347 * GasGravity ^ 0.3873 * 10 ^ (12.753 * APIGravity / (ResT + 460)))) ^ 0.8536064874093043
            End If
        ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
            If APIGravity <= 30 Then
                Pb = (GOR / (0.05958 * GasGravity ^ 0.7972 * 10 ^ (13.1405 * APIGravity / (ResT + 460)))) ^ 0.9986019572598361
            Else
                Pb = (GOR / (0.0315 * GasGravity ^ 0.7587 * 10 ^ (11.2895 * APIGravity / (ResT + 460)))) ^ 0.9143275121148396
            End If
        ElseIf Correlation = "Almehaideb" Then
            ' This Bob is the same expression as the Almehaideb branch of BoCalc. It is computed
            ' locally and not written to any shared field; Pb is then linear in GOR / Bob^1.38559.
            Bob = 1.122018 + 0.00000141 * (GOR * ResT / OilGravity ^ 2)
            Pb = -620.592 + 6.23087 * (GOR * OilGravity / (GasGravity * Bob ^ 1.38559)) + 2.89868 * ResT
        ElseIf Correlation = "Hanafy-Macary" Then
            Hm = Math.Exp(0.00077 * ResT - 0.0097 * APIGravity - 0.4003 * GasGravity)
            Pb = 204.257 * Hm * (GOR ^ 0.51 - 4.7927)
        ElseIf Correlation = "Petrosky" Then
            Xp = 4.5610000000000005E-05 * ResT ^ 1.3911 - 0.0007916 * APIGravity ^ 1.541
            Pb = 112.727 * (GOR ^ 0.5774 / GasGravity ^ 0.8439 * 10 ^ Xp - 12.34)
        ElseIf Correlation = "Al-Shammasi" Then
            Pb = OilGravity ^ 5.527215 * Math.Exp(-1.841408 * (OilGravity * GasGravity)) * (GOR * (460 + ResT) * GasGravity) ^ 0.783716
        ElseIf Correlation = "Dindoruk-Christman" Then
            ' The coefficients are Decimal, but the ^ operator always works in Double, so the
            ' powers carry Double precision only.
            Dim Coeff(11) As Decimal
            Coeff(1) = 0.000000000142828D
            Coeff(2) = 2.844591797D
            Coeff(3) = -0.000674896D
            Coeff(4) = 1.225226436D
            Coeff(5) = 0.033383304D
            Coeff(6) = -0.272945957D
            Coeff(7) = -0.084226069D
            Coeff(8) = 1.869979257D
            Coeff(9) = 1.221486524D
            Coeff(10) = 1.370508349D
            Coeff(11) = 0.011688308D
            Apb = (Coeff(1) * ResT ^ Coeff(2) + Coeff(3) * APIGravity ^ Coeff(4)) / (Coeff(5) + 2 * GOR ^ Coeff(6) / GasGravity ^ Coeff(7)) ^ 2
            Pb = Coeff(8) * (GOR ^ Coeff(9) / GasGravity ^ Coeff(10) * 10 ^ Apb + Coeff(11))
        End If

        Return Pb

    End Function

    Public Function GORCalc(ByVal APIGravity As Double, ByVal GasGravity As Decimal, ByVal ResT As Double, ByVal Pbub As Double, ByVal Correlation As String) As Object

        ' Inverse of PbCalc: given a pressure taken as the bubble point, returns the GOR that
        ' PbCalc would map to it. Like PbCalc, it overwrites the shared OilGravity, and an
        ' unlisted name returns Nothing.
        OilGravity = 141.5 / (APIGravity + 131.5)
        Dim RsLow As Double
        Dim Rs As Object = Nothing
        Dim RsMid, RsStart, RsHigh As Double
        Dim Iter As Integer
        Dim PbTest, Mo, Yg As Double
        Dim C1, C2, C3 As Decimal
        Dim Fmc, Xp As Double

        If Correlation = "Standing" Then
            ' The exponent 1.2048... is 1 / 0.83, which undoes the 0.83 power in PbCalc's Standing
            ' branch. The same expression is reused as the first guess in each bisection branch
            ' below.
            Rs = GasGravity * (Pbub / (18 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity))) ^ 1.2048192771084338
        ElseIf Correlation = "Lasater" Then
            If APIGravity > 40 Then
                Mo = 73110 * APIGravity ^ (-1.562)
            Else
                Mo = 630 - 10 * APIGravity
            End If
            ' A switch at 3.29 on Pbub * GasGravity / (ResT + 460) picks one of two forms for Yg.
            ' Yg is then turned into Rs using the same Mo rule as PbCalc.
            If Pbub * GasGravity / (ResT + 460) < 3.29 Then
                Yg = 0.359 * Math.Log(1.473 * Pbub * GasGravity / (ResT + 460) + 0.476)
            Else
                Yg = (0.121 * Pbub * GasGravity / (ResT + 460) - 0.236) ^ 0.281
            End If
            Rs = 132755 * OilGravity * Yg / (Mo * (1 - Yg))
        ElseIf Correlation = "Vasquez-Beggs" Then
            If APIGravity > 30 Then
                C1 = 0.0178D
                C2 = 1.187D
                C3 = 23.931D
            Else
                C1 = 0.0362D
                C2 = 1.0937D
                C3 = 25.724D
            End If
            Rs = C1 * GasGravity * Pbub ^ C2 * Math.Exp(C3 * APIGravity / (ResT + 460))
        ElseIf Correlation = "Glaso" Then
            ' Bisection on PbCalc, starting from the Standing estimate with a bracket of 0.1 to 10
            ' times it. The method relies on PbCalc rising with Rs: a trial Pb above the target
            ' lowers the upper bound, otherwise the lower bound rises. It stops when a trial is
            ' within 0.001 of Pbub, or after 2000 passes. A root outside the bracket can't be
            ' reached, and the midpoint then drifts toward the nearer edge.
            RsStart = GasGravity * (Pbub / (18 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity))) ^ 1.2048192771084338
            RsMid = RsStart
            RsHigh = RsStart * 10
            RsLow = RsStart * 0.1
            Iter = 0
            Do
                PbTest = PbCalc(APIGravity, GasGravity, ResT, RsMid, "Glaso")
                If PbTest - Pbub > 0 Then
                    RsHigh = RsMid
                    RsMid = (RsMid + RsLow) / 2
                Else
                    RsLow = RsMid
                    RsMid = (RsMid + RsHigh) / 2
                End If
                Iter = Iter + 1
                ' The Until test looks at PbTest for the midpoint before its last update, so the
                ' Rs returned is half a step past the value that met the tolerance.
                If Iter > 2000 Then Exit Do
            Loop Until Math.Abs(PbTest - Pbub) < 0.001
            Rs = RsMid
        ElseIf Correlation = "Al-Marhoun" Then
            ' Closed-form inverse of PbCalc's Al-Marhoun power law: 1.39844... is 1 / 0.715082,
            ' the GOR exponent there.
            Rs = (Pbub / (0.00538088 * GasGravity ^ (-1.87784) * OilGravity ^ 3.1437 * (ResT + 460) ^ 1.32657)) ^ 1.3984410179531859
        ElseIf Correlation = "McCain" Then
            Fmc = Pbub / 18.2 + 1.4
            ' Undoes PbCalc's McCain branch step by step: recover Fmc, divide out the
            ' temperature-API factor, raise the result to 1 / 0.83 and multiply back by
            ' GasGravity.
            Rs = (Fmc / 10 ^ (0.00091 * ResT - 0.0125 * APIGravity)) ^ 1.2048192771084338 * GasGravity
        ElseIf Correlation = "Dokla-Osman" Then
            ' The exponent is 1 / 0.724047, which inverts the GOR power in PbCalc's Dokla-Osman
            ' branch.
            Rs = (Pbub / (8363.86 * GasGravity ^ (-1.01049) * OilGravity ^ 0.107991 * (ResT + 460) ^ (-0.952584))) ^ 1.3811258108934916
        ElseIf Correlation = "Farshad" Then
            ' Adds back the 7.2818 offset that PbCalc's Farshad branch subtracts, then raises the
            ' result to 1 / 0.6343.
            Rs = ((Pbub / 64.14 + 7.2818) / (GasGravity ^ (-1.15036) * 10 ^ (0.000335 * ResT - 0.00797 * APIGravity))) ^ 1.5765410688948447
        ElseIf Correlation = "DeGhetto" Then
            If APIGravity <= 10 Then
                ' Each band inverts the matching band of PbCalc's DeGhetto branch; for example,
                ' 1.1128 is about 1 / 0.89863 for API up to 10.
                Rs = GasGravity * (Pbub / 10.7025 * 10 ^ (0.0169 * APIGravity - 0.00156 * ResT)) ^ 1.1128
            ElseIf APIGravity <= 22.3 Then
                Rs = GasGravity * Pbub ^ 1.2057 / 56.434 * 10 ^ (10.9267 * APIGravity / (ResT + 460))
            ElseIf APIGravity <= 31.1 Then
                Rs = 0.10084 * GasGravity ^ 0.2556 * Pbub ^ 0.9868 * 10 ^ (7.4576 * APIGravity / (ResT + 460))
            Else
                Rs = 0.01347 * GasGravity ^ 0.3873 * Pbub ^ 1.1715 * 10 ^ (12.753 * APIGravity / (ResT + 460))
            End If
        ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
            If APIGravity <= 30 Then
                Rs = 0.05958 * GasGravity ^ 0.7972 * Pbub ^ 1.0014 * 10 ^ (13.1405 * APIGravity / (ResT + 460))
            Else
                Rs = 0.0315 * GasGravity ^ 0.7587 * Pbub ^ 1.0937 * 10 ^ (11.2895 * APIGravity / (ResT + 460))
            End If
        ElseIf Correlation = "Almehaideb" Then
            ' Same bisection as the Glaso branch, but with a wider bracket of 0.001 to 1000 times
            ' the Standing estimate. The remaining bisection branches below use this wider bracket
            ' too.
            RsStart = GasGravity * (Pbub / (18 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity))) ^ 1.2048192771084338
            RsMid = RsStart
            RsHigh = RsStart * 1000
            RsLow = RsStart * 0.001
            Iter = 0
            Do
                PbTest = PbCalc(APIGravity, GasGravity, ResT, RsMid, "Almehaideb")
                If PbTest - Pbub > 0 Then
                    RsHigh = RsMid
                    RsMid = (RsMid + RsLow) / 2
                Else
                    RsLow = RsMid
                    RsMid = (RsMid + RsHigh) / 2
                End If
                Iter = Iter + 1
                If Iter > 2000 Then Exit Do
            Loop Until Math.Abs(PbTest - Pbub) < 0.001
            Rs = RsMid
        ElseIf Correlation = "Hanafy-Macary" Then
            ' Bisection on the Hanafy-Macary form of PbCalc, with the same bracket, 0.001
            ' tolerance and 2000-pass cap as above.
            RsStart = GasGravity * (Pbub / (18 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity))) ^ 1.2048192771084338
            RsMid = RsStart
            RsHigh = RsStart * 1000
            RsLow = RsStart * 0.001
            Iter = 0
            Do
                PbTest = PbCalc(APIGravity, GasGravity, ResT, RsMid, "Hanafy-Macary")
                If PbTest - Pbub > 0 Then
                    RsHigh = RsMid
                    RsMid = (RsMid + RsLow) / 2
                Else
                    RsLow = RsMid
                    RsMid = (RsMid + RsHigh) / 2
                End If
                Iter = Iter + 1
                If Iter > 2000 Then Exit Do
            Loop Until Math.Abs(PbTest - Pbub) < 0.001
            Rs = RsMid
        ElseIf Correlation = "Petrosky" Then
            ' Xp has the opposite sign to PbCalc's Petrosky Xp, so multiplying by 10^Xp here
            ' divides out that factor. The outer power is close to 1 / 0.5774.
            Xp = 0.0007916 * APIGravity ^ 1.541 - 4.5610000000000005E-05 * ResT ^ 1.3911
            Rs = ((Pbub / 112.727 + 12.34) * GasGravity ^ 0.8439 * 10 ^ Xp) ^ 1.73184
        ElseIf Correlation = "Al-Shammasi" Then
            RsStart = GasGravity * (Pbub / (18 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity))) ^ 1.2048192771084338
            RsMid = RsStart
            RsHigh = RsStart * 1000
            RsLow = RsStart * 0.001
            Iter = 0
            Do
                PbTest = PbCalc(APIGravity, GasGravity, ResT, RsMid, "Al-Shammasi")
                If PbTest - Pbub > 0 Then
                    RsHigh = RsMid
                    RsMid = (RsMid + RsLow) / 2
                Else
                    RsLow = RsMid
                    RsMid = (RsMid + RsHigh) / 2
                End If
                Iter = Iter + 1
                If Iter > 2000 Then Exit Do
            Loop Until Math.Abs(PbTest - Pbub) < 0.001
            Rs = RsMid
        ElseIf Correlation = "Dindoruk-Christman" Then
            RsStart = GasGravity * (Pbub / (18 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity))) ^ 1.2048192771084338
            RsMid = RsStart
            RsHigh = RsStart * 1000
            RsLow = RsStart * 0.001
            Iter = 0
            Do
                PbTest = PbCalc(APIGravity, GasGravity, ResT, RsMid, "Dindoruk-Christman")
                If PbTest - Pbub > 0 Then
                    RsHigh = RsMid
                    RsMid = (RsMid + RsLow) / 2
                Else
                    RsLow = RsMid
                    RsMid = (RsMid + RsHigh) / 2
                End If
                Iter = Iter + 1
                If Iter > 2000 Then Exit Do
            Loop Until Math.Abs(PbTest - Pbub) < 0.001
            Rs = RsMid
        End If

        Return Rs

    End Function

    Public Function BoCalc(ByVal APIGravity As Double, ByVal GasGravity As Decimal, ByVal ResP As Double, ByVal ResT As Double, ByVal Pbub As Double, ByVal GOR As Double, ByVal Correlation As String) As Object

        Dim Coeff(14) As Decimal
        Dim DcX, DcNum, DcDen As Double
        Dim Bo As Object = Nothing
        Dim Bob As Double
        ' OilSG is computed locally, so unlike PbCalc this function leaves the shared OilGravity
        ' unchanged; API 35 gives about 0.8498.
        Dim OilSG As Decimal = 141.5 / (APIGravity + 131.5)
        Dim Undersat As Boolean
        Dim C1, C2, C3 As Decimal
        Dim BobStar, Fam, Fmc, Fdo As Double
        Dim DC1, DC2, DC3 As Decimal
        Dim Hm As Double
        Dim Co As Decimal

        ' The undersaturated case applies only when both pressures are non-zero and ResP exceeds
        ' Pbub. A zero value, or ResP at or below Pbub, keeps the plain form. When ResPa is not
        ' above Pb_Calculated, every call from NpN_GOR gets the plain form.
        If ResP <> 0 And Pbub <> 0 And ResP > Pbub Then
            Undersat = True
        Else
            Undersat = False
        End If

        If Correlation = "Standing" Then
            ' Example: GOR 500, GasGravity 0.75, OilSG 0.85 and ResT 200 give an inner sum of
            ' about 719.7 and a Bo of about 1.307.
            Bo = 0.972 + 0.000147 * (GOR * (GasGravity / OilSG) ^ 0.5 + 1.25 * ResT) ^ 1.175
        ElseIf Correlation = "Vasquez-Beggs" Then
            If APIGravity > 30 Then
                C1 = 0.000467D
                C2 = 0.000011D
                C3 = 0.000000001337D
            Else
                C1 = 0.0004677D
                C2 = 0.00001751D
                C3 = -0.00000001811D
            End If
            ' The DeGhetto branch below uses the same two constant sets and the same formula, so
            ' both names give identical results here.
            Bo = 1 + C1 * GOR + C2 * (ResT - 60) * (APIGravity / GasGravity) + C3 * GOR * (ResT - 60) * (APIGravity / GasGravity)
        ElseIf Correlation = "Glaso" Then
            BobStar = GOR * (GasGravity / OilSG) ^ 0.526 + 0.968 * ResT
            Bo = 10 ^ (-6.58511 + 2.91329 * Math.Log10(BobStar) - 0.27683 * Math.Log10(BobStar) ^ 2) + 1
        ElseIf Correlation = "Al-Marhoun" Then
            Fam = GOR ^ 0.74239 * GasGravity ^ 0.323294 * OilSG ^ (-1.20204)
            Bo = 0.94581 + 0.000862963 * (ResT - 60) + 0.00182594 * Fam + 0.00000318099 * Fam ^ 2
        ElseIf Correlation = "McCain" Then
            Fmc = GOR * (GasGravity / OilSG) ^ 0.5 + 1.25 * ResT
            Bo = 0.9759 + 0.00012 * Fmc ^ 1.2
        ElseIf Correlation = "Dokla-Osman" Then
            Fdo = GOR ^ 0.773572 * GasGravity ^ 0.40402 * OilSG ^ (-0.882605)
            Bo = 0.0431935 + 0.00156667 * (ResT + 460) + 0.00139775 * Fdo + 0.00000380525 * Fdo ^ 2
        ElseIf Correlation = "Farshad" Then
            Bo = 1 + 0.00003 * GOR ^ 1.3267 + (0.000292 + 0.0000459 * GOR ^ 0.4595) * (ResT - 60) ^ 0.5657 * APIGravity ^ 0.72 * GasGravity ^ (-0.215)
        ElseIf Correlation = "DeGhetto" Then
            If APIGravity > 30 Then
                DC1 = 0.000467D
                DC2 = 0.000011D
                DC3 = 0.000000001337D
            Else
                DC1 = 0.0004677D
                DC2 = 0.00001751D
                DC3 = -0.00000001811D
            End If
            Bo = 1 + DC1 * GOR + DC2 * (ResT - 60) * (APIGravity / GasGravity) + DC3 * GOR * (ResT - 60) * (APIGravity / GasGravity)
        ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
            Bo = 0.98496 + 0.0001 * (GOR ^ 0.755 * GasGravity ^ 0.25 * OilSG ^ (-1.5) + 0.45 * ResT) ^ 1.5
        ElseIf Correlation = "Almehaideb" Then
            Bo = 1.122018 + 0.00000141 * (GOR * ResT / OilSG ^ 2)
        ElseIf Correlation = "Hanafy-Macary" Then
            Hm = Math.Exp(0.0004 * GOR + 0.0006 * (OilSG / GasGravity))
            Bo = Hm * (1.0031 + 0.0008 * ResT)
        ElseIf Correlation = "Petrosky" Then
            Bo = 1.0113 + 7.204600000000001E-05 * (GOR ^ 0.3738 * (GasGravity ^ 0.2914 / OilSG ^ 0.6265) + 0.24626 * ResT ^ 0.5371) ^ 3.0936
        ElseIf Correlation = "Al-Shammasi" Then
            Bo = 1 + 0.000000553 * (GOR * (ResT - 60)) + 0.000181 * (GOR / OilSG) + 0.000449 * ((ResT - 60) / OilSG) + 0.000206 * (GOR * GasGravity / OilSG)
        ElseIf Correlation = "Dindoruk-Christman" Then
            Coeff(1) = 2.510755D
            Coeff(2) = -4.852538D
            Coeff(3) = 11.835D
            Coeff(4) = 136542.8D
            Coeff(5) = 2.25288D
            Coeff(6) = 10.0719D
            Coeff(7) = 0.4450849D
            Coeff(8) = 5.352624D
            Coeff(9) = -0.6309052D
            Coeff(10) = 0.9000749D
            Coeff(11) = 0.9871766D
            Coeff(12) = 0.0007865146D
            Coeff(13) = 0.000002689173D
            Coeff(14) = 0.00001100001D
            DcNum = (GOR ^ Coeff(1) * GasGravity ^ Coeff(2) / OilSG ^ Coeff(3) + Coeff(4) * (ResT - 60) ^ Coeff(5) + Coeff(6) * GOR) ^ Coeff(7)
            DcDen = (Coeff(8) + 2 * GOR ^ Coeff(9) / GasGravity ^ Coeff(10) * (ResT - 60)) ^ 2
            DcX = DcNum / DcDen
            Bo = Coeff(11) + Coeff(12) * DcX + Coeff(13) * DcX ^ 2 + Coeff(14) * (ResT - 60) * APIGravity / GasGravity
        End If

        ' Above the bubble point, the value from the branch above is treated as Bob and scaled by
        ' exp(Co * (Pbub - ResP)). With positive Co this factor is below 1: Co 1E-5 and ResP 1000
        ' above Pbub give 0.990, so 1.3 becomes about 1.287.
        If Undersat Then
            Bob = Bo
            ' Only the names listed here are passed on to CoCalc unchanged. All other names, such
            ' as Standing, Glaso or Almehaideb, use the Vasquez-Beggs compressibility.
            If Correlation = "Kartoatmodjo-Schmidt" Then
                Co = CoCalc(APIGravity, GasGravity, Pbub, ResP, ResT, GOR, "Kartoatmodjo-Schmidt")
            ElseIf Correlation = "Petrosky" Then
                Co = CoCalc(APIGravity, GasGravity, Pbub, ResP, ResT, GOR, "Petrosky")
            ElseIf Correlation = "Elsharkawy" Then
                Co = CoCalc(APIGravity, GasGravity, Pbub, ResP, ResT, GOR, "Elsharkawy")
            ElseIf Correlation = "Farshad" Then
                Co = CoCalc(APIGravity, GasGravity, Pbub, ResP, ResT, GOR, "Farshad")
            ElseIf Correlation = "DeGhetto" Then
                Co = CoCalc(APIGravity, GasGravity, Pbub, ResP, ResT, GOR, "DeGhetto")
            ElseIf Correlation = "McCain" Then
                Co = CoCalc(APIGravity, GasGravity, Pbub, ResP, ResT, GOR, "McCain")
            ElseIf Correlation = "Dindoruk-Christman" Then
                Co = CoCalc(APIGravity, GasGravity, Pbub, ResP, ResT, GOR, "Dindoruk-Christman")
            Else
                Co = CoCalc(APIGravity, GasGravity, Pbub, ResP, ResT, GOR, "Vasquez-Beggs")
            End If
            Bo = Bob * Math.Exp(Co * (Pbub - ResP))
        End If

        Return Bo

    End Function

    Public Function CoCalc(ByVal APIGravity As Double, ByVal GasGravity As Decimal, ByVal Pbub As Double, ByVal ResP As Double, ByVal ResT As Double, ByVal GOR As Double, ByVal Correlation As String) As Double

        Dim Co As Double
        Dim OilSG As Decimal = 141.5 / (APIGravity + 131.5)
        ' Most forms use the mean of ResP and Pbub as their pressure. An unlisted name leaves Co
        ' at 0, which makes BoCalc's scaling factor exactly 1.
        Dim Pavg As Double = (ResP + Pbub) / 2
        Dim Xf As Double
        Dim DcX, DcNum, DcDen As Double

        If Correlation = "Vasquez-Beggs" Then
            ' Example: GOR 500, ResT 200, GasGravity 0.75, API 35 and a mean pressure of 2500 give
            ' a numerator of 4063.35 and a Co of about 1.63E-5. The McCain branch is the same sum
            ' written in another order.
            Co = (5 * GOR + 17.2 * ResT - 1180 * GasGravity + 12.61 * APIGravity - 1433) / (Pavg * 100000)
        ElseIf Correlation = "McCain" Then
            Co = (-1433 + 5 * GOR + 17.2 * ResT - 1180 * GasGravity + 12.61 * APIGravity) / (Pavg * 100000)
        ElseIf Correlation = "Farshad" Then
            Xf = GOR ^ 0.1982 * ResT ^ 0.6685 * GasGravity ^ (-0.21435) * APIGravity ^ 1.0116 * Pavg ^ (-0.1616)
            Co = 10 ^ (-5.4531 + 0.000503 * Xf - 0.000000035 * Xf ^ 2)
        ElseIf Correlation = "DeGhetto" Then
            If APIGravity <= 10 Then
                Co = (-889.6 + 3.1374 * GOR + 20 * ResT - 627.3 * GasGravity - 81.4476 * APIGravity) / (Pavg * 100000)
            ElseIf APIGravity <= 22.3 Then
                Co = (-2841.8 + 2.9646 * GOR + 25.5439 * ResT - 1230.5 * GasGravity + 41.91 * APIGravity) / (Pavg * 100000)
            ElseIf APIGravity <= 31.1 Then
                Co = (-705.288 + 2.2246 * GOR + 26.0644 * ResT - 2080.823 * GasGravity - 9.6807 * APIGravity) / (Pavg * 100000)
            Else
                Co = (5 * GOR + 17.2 * ResT - 1180 * GasGravity + 12.61 * APIGravity - 1433) / (Pavg * 100000)
            End If
        ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
            Co = 0.0000068257 * GOR ^ 0.5002 / Pavg * ResT ^ 0.76606 * GasGravity ^ 0.35505 * APIGravity ^ 0.3613
        ElseIf Correlation = "Almehaideb" Then
            ' Divides by Pavg + 3755.53 with no 100000 factor, unlike the linear forms above.
            Co = (-70603.2 + 98.404 * GOR + 378.266 * ResT - 6102.03 * GasGravity + 755.345 * APIGravity) / (Pavg + 3755.53)
        ElseIf Correlation = "Petrosky" Then
            Co = 1.7058099999999998E-07 * GOR ^ 0.69357 * GasGravity ^ 0.1885 * APIGravity ^ 0.3272 * ResT ^ 0.6729 * Pavg ^ (-0.5906)
        ElseIf Correlation = "Dindoruk-Christman" Then
            Dim Coeff(13) As Decimal
            Coeff(1) = 0.980922372D
            Coeff(2) = 0.021003077D
            Coeff(3) = 0.338486128D
            Coeff(4) = 20.00006358D
            Coeff(5) = 0.300001059D
            Coeff(6) = -0.876813622D
            Coeff(7) = 1.759732076D
            Coeff(8) = 2.749114986D
            Coeff(9) = -1.713572145D
            Coeff(10) = 9.999932841D
            Coeff(11) = 4.487462368D
            Coeff(12) = 0.00519704D
            Coeff(13) = 0.00001258D
            DcNum = (GOR ^ Coeff(1) * GasGravity ^ Coeff(2) / OilSG ^ Coeff(3) + Coeff(4) * (ResT - 60) ^ Coeff(5) + Coeff(6) * GOR) ^ Coeff(7)
            DcDen = (Coeff(8) + 2 * GOR ^ Coeff(9) / GasGravity ^ Coeff(10) * (ResT - 60)) ^ 2
            DcX = DcNum / DcDen
            ' The polynomial in DcX is scaled by 1E-6 to give Co.
            Co = (Coeff(11) + Coeff(12) * DcX + Coeff(13) * DcX ^ 2) * 0.000001
        End If

        Return Co

    End Function

    Public Function MuodCalc(ByVal APIGravity As Double, ByVal ResP As Double, ByVal ResT As Double, ByVal Pbub As Double, ByVal GOR As Double, ByVal Correlation As String) As Object

        Dim Muod As Object = Nothing
        Dim Xbr As Double
        Dim Xdc As Double

        ' Returns the dead-oil viscosity for the given name. The Beal and Chew-Connally branches
        ' use the same formula, and here the DeGhetto bands are keyed as "De-Ghetto" with a
        ' hyphen. An unlisted name returns Nothing.
        If Correlation = "Beal" Then
            Muod = (0.32 + 18000000.0 / APIGravity ^ 4.53) * (360 / (ResT + 200)) ^ (10 ^ (0.43 + 8.33 / APIGravity))
        ElseIf Correlation = "Beggs-Robinson" Then
            ' Example: API 35 and ResT 200 give an Xbr of about 0.445 and a result of about 1.78.
            Xbr = ResT ^ (-1.163) * 10 ^ (3.0324 - 0.02023 * APIGravity)
            Muod = 10 ^ Xbr - 1
        ElseIf Correlation = "Glaso" Then
            Muod = 31410000000.0 * ResT ^ (-3.444) * Math.Log10(APIGravity) ^ (10.313 * Math.Log10(ResT) - 36.447)
        ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
            Muod = 1600000000.0 * ResT ^ (-2.8177) * Math.Log10(APIGravity) ^ (5.7526 * Math.Log10(ResT) - 26.9718)
        ElseIf Correlation = "De-Ghetto" Then
            If APIGravity <= 10 Then
                Muod = 10 ^ (10 ^ (1.90296 - 0.012619 * APIGravity - 0.61748 * Math.Log10(ResT))) - 1
            ElseIf APIGravity <= 22.3 Then
                Muod = 10 ^ (10 ^ (2.06492 - 0.0179 * APIGravity - 0.70226 * Math.Log10(ResT))) - 1
            ElseIf APIGravity <= 31.1 Then
                Muod = 220150000000.0 * ResT ^ (-3.556) * Math.Log10(APIGravity) ^ (12.5428 * Math.Log10(ResT) - 45.7874)
            Else
                Muod = 10 ^ (10 ^ (1.67083 - 0.017628 * APIGravity - 0.61304 * Math.Log10(ResT))) - 1
            End If
        ElseIf Correlation = "Chew-Connally" Then
            Muod = (0.32 + 18000000.0 / APIGravity ^ 4.53) * (360 / (ResT + 200)) ^ (10 ^ (0.43 + 8.33 / APIGravity))
        ElseIf Correlation = "McCain" Then
            Muod = 10 ^ (10 ^ (1.8653 - 0.025086 * APIGravity - 0.5644 * Math.Log10(ResT))) - 1
        ElseIf Correlation = "Dindoruk-Christman" Then
            Dim Coeff(10) As Double
            Coeff(1) = 14.505357625
            Coeff(2) = -44.868655416
            Coeff(3) = 9365790000.0
            Coeff(4) = -4.194017808
            Coeff(5) = -0.0000000031461171
            Coeff(6) = 1.517652716
            Coeff(7) = 0.010433654
            Coeff(8) = -0.00077688
            ' Unlike the other branches, this one also depends on Pbub and GOR, through its
            ' denominator.
            Xdc = Coeff(1) * Math.Log10(ResT) + Coeff(2)
            Muod = Coeff(3) * ResT ^ Coeff(4) * Math.Log10(APIGravity) ^ Xdc / (Coeff(5) * Pbub ^ Coeff(6) + Coeff(7) * GOR ^ Coeff(8))
        End If

        Return Muod

    End Function

    Public Function MuoCalc(ByVal APIGravity As Double, ByVal GasGravity As Decimal, ByVal ResP As Double, ByVal ResT As Double, ByVal Pbub As Double, ByVal GOR As Double, ByVal Correlation As String) As Object

        Dim A, B As Double
        Dim Muo As Object = Nothing
        Dim Undersat As Boolean
        Dim Muod As Decimal
        Dim Xbr, Fd, Hd, Xbr2, Fk, Hk As Double
        Dim Xm, Xo As Double
        Dim Muob As Decimal
        Dim Fu, Ru, Hu As Double
        Dim Um, Vm, Wm As Double

        ' Same undersaturation test as BoCalc: the plain value below is computed first, then
        ' adjusted only when ResP is above a non-zero Pbub.
        If ResP <> 0 And Pbub <> 0 And ResP > Pbub Then
            Undersat = True
        Else
            Undersat = False
        End If

        If Correlation = "Chew-Connally" Then
            Muod = (0.32 + 18000000.0 / APIGravity ^ 4.53) * (360 / (ResT + 200)) ^ (10 ^ (0.43 + 8.33 / APIGravity))
            A = 0.2 + 0.8 * 10 ^ (-0.00081 * GOR)
            B = 0.43 + 0.57 * 10 ^ (-0.00072 * GOR)
            ' The saturated value is A * Muod^B, where A and B both shrink as GOR grows, so more
            ' dissolved gas lowers the result.
            Muo = A * Muod ^ B
        ElseIf Correlation = "Beggs-Robinson" Then
            Xbr = ResT ^ (-1.163) * 10 ^ (3.0324 - 0.02023 * APIGravity)
            Muod = 10 ^ Xbr - 1
            ' Example: GOR 500 with the dead-oil value of 1.78 gives an A of about 0.397, a B of
            ' about 0.609 and a result near 0.57.
            A = 10.715 * (GOR + 100) ^ (-0.515)
            B = 5.44 * (GOR + 150) ^ (-0.338)
            Muo = A * Muod ^ B
        ElseIf Correlation = "Glaso" Then
            Muod = 31410000000.0 * ResT ^ (-3.444) * Math.Log10(APIGravity) ^ (10.313 * Math.Log10(ResT) - 36.447)
            A = 10.715 * (GOR + 100) ^ (-0.515)
            B = 5.44 * (GOR + 150) ^ (-0.338)
            Muo = A * Muod ^ B
        ElseIf Correlation = "McCain" Then
            Muod = 10 ^ (10 ^ (1.8653 - 0.025086 * APIGravity - 0.5644 * Math.Log10(ResT))) - 1
            A = 10.715 * (GOR + 100) ^ (-0.515)
            B = 5.44 * (GOR + 150) ^ (-0.338)
            Muo = A * Muod ^ B
        ElseIf Correlation = "DeGhetto" Then
            ' Uses the same API bands as PbCalc's DeGhetto branch; each band has its own dead-oil
            ' form and its own quadratic in Fd.
            If APIGravity <= 10 Then
                Muod = 10 ^ (10 ^ (1.90296 - 0.012619 * APIGravity - 0.61748 * Math.Log10(ResT))) - 1
                Hd = 10 ^ (-0.00081 * GOR)
                Fd = (-0.0335 + 1.0785 * 10 ^ (-0.000845 * GOR)) * Muod ^ (0.5798 + 0.3432 * Hd)
                Muo = 2.3945 + 0.8927 * Fd + 0.001567 * Fd ^ 2
            ElseIf APIGravity <= 22.3 Then
                Muod = 10 ^ (10 ^ (2.06492 - 0.0179 * APIGravity - 0.70226 * Math.Log10(ResT))) - 1
                Hd = 10 ^ (-0.00081 * GOR)
                Fd = (0.2478 + 0.6114 * 10 ^ (-0.000845 * GOR)) * Muod ^ (0.4731 + 0.5158 * Hd)
                Muo = -0.6311 + 1.078 * Fd - 0.003653 * Fd ^ 2
            ElseIf APIGravity <= 31.1 Then
                Muod = 220150000000.0 * ResT ^ (-3.556) * Math.Log10(APIGravity) ^ (12.5428 * Math.Log10(ResT) - 45.7874)
                Hd = 10 ^ (-0.00081 * GOR)
                Fd = (0.2038 + 0.8591 * 10 ^ (-0.000845 * GOR)) * Muod ^ (0.3855 + 0.5664 * Hd)
                Muo = 0.0132 + 0.9821 * Fd - 0.005215 * Fd ^ 2
            Else
                Xbr2 = ResT ^ (-1.163) * 10 ^ (3.0324 - 0.02023 * APIGravity)
                Muod = 10 ^ Xbr2 - 1
                Muo = 25.1921 * (GOR + 100) ^ (-0.6487) * Muod ^ (2.7516 * (GOR + 150) ^ (-0.2135))
            End If
        ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
            Muod = 1600000000.0 * ResT ^ (-2.8177) * Math.Log10(APIGravity) ^ (5.7526 * Math.Log10(ResT) - 26.9718)
            Hk = 10 ^ (-0.00081 * GOR)
            Fk = (0.2001 + 0.8428 * 10 ^ (-0.000845 * GOR)) * Muod ^ (0.43 + 0.5165 * Hk)
            Muo = -0.06821 + 0.9824 * Fk + 0.0004034 * Fk ^ 2
        ElseIf Correlation = "Almehaideb" Then
            Muo = 659927 * GOR ^ (-0.597627) * ResT ^ (-0.941624) * GasGravity ^ (-0.555208) * APIGravity ^ (-1.487449)
        ElseIf Correlation = "Dindoruk-Christman" Then
            Dim Coeff(10) As Double
            Coeff(1) = 14.505357625
            Coeff(2) = -44.868655416
            Coeff(3) = 9365790000.0
            Coeff(4) = -4.194017808
            Coeff(5) = -0.0000000031461171
            Coeff(6) = 1.517652716
            Coeff(7) = 0.010433654
            Coeff(8) = -0.00077688
            Xm = Coeff(1) * Math.Log10(ResT) + Coeff(2)
            Muod = Coeff(3) * ResT ^ Coeff(4) * Math.Log10(APIGravity) ^ Xm / (Coeff(5) * Pbub ^ Coeff(6) + Coeff(7) * GOR ^ Coeff(8))
            Coeff(1) = 1
            Coeff(2) = 0.0004740729
            Coeff(3) = -0.01023451
            Coeff(4) = 0.6600358
            Coeff(5) = 0.00107508
            Coeff(6) = 1
            Coeff(7) = -0.00002191172
            Coeff(8) = -0.01660981
            Coeff(9) = 0.4233179
            Coeff(10) = -0.0002273945
            Xm = Coeff(1) / Math.Exp(Coeff(2) * GOR) + Coeff(3) * GOR ^ Coeff(4) / Math.Exp(Coeff(5) * GOR)
            Xo = Coeff(6) / Math.Exp(Coeff(7) * GOR) + Coeff(8) * GOR ^ Coeff(9) / Math.Exp(Coeff(10) * GOR)
            Muo = Xm * Muod ^ Xo
        End If

        ' Muob keeps the saturated value, and each form below raises it as ResP moves above Pbub.
        If Undersat Then
            Muob = Muo
            If Correlation = "McCain" Then
                ' Power-law form: (ResP / Pbub)^B, where B depends only on ResP.
                B = 2.6 * ResP ^ 1.187 * Math.Exp(-11.513 - 0.0000898 * ResP)
                Muo = Muob * (ResP / Pbub) ^ B
            ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
                ' Ru repeats the saturated Kartoatmodjo-Schmidt computation from above, so it
                ' matches Muob before the linear pressure term is added.
                Muod = 1600000000.0 * ResT ^ (-2.8177) * Math.Log10(APIGravity) ^ (5.7526 * Math.Log10(ResT) - 26.9718)
                Hu = 10 ^ (-0.00081 * GOR)
                Fu = (0.2001 + 0.8428 * 10 ^ (-0.000845 * GOR)) * Muod ^ (0.43 + 0.5165 * Hu)
                Ru = -0.06821 + 0.9824 * Fu + 0.0004034 * Fu ^ 2
                Muo = 1.00081 * Ru + 0.001127 * (ResP - Pbub) * (-0.006517 * Ru ^ 1.8148 + 0.038 * Ru ^ 1.59)
            ElseIf Correlation = "Dindoruk-Christman" Then
                ' Rebuilds the saturated Dindoruk-Christman value as Wm using a separate
                ' coefficient array, then adds a term proportional to ResP - Pbub, scaled by
                ' 10^Um.
                Dim Coeff2(10) As Double
                Coeff2(1) = 14.505357625
                Coeff2(2) = -44.868655416
                Coeff2(3) = 9365790000.0
                Coeff2(4) = -4.194017808
                Coeff2(5) = -0.0000000031461171
                Coeff2(6) = 1.517652716
                Coeff2(7) = 0.010433654
                Coeff2(8) = -0.00077688
                Um = Coeff2(1) * Math.Log10(ResT) + Coeff2(2)
                Muod = Coeff2(3) * ResT ^ Coeff2(4) * Math.Log10(APIGravity) ^ Um / (Coeff2(5) * Pbub ^ Coeff2(6) + Coeff2(7) * GOR ^ Coeff2(8))
                Coeff2(1) = 1
                Coeff2(2) = 0.0004740729
                Coeff2(3) = -0.01023451
                Coeff2(4) = 0.6600358
                Coeff2(5) = 0.00107508
                Coeff2(6) = 1
                Coeff2(7) = -0.00002191172
                Coeff2(8) = -0.01660981
                Coeff2(9) = 0.4233179
                Coeff2(10) = -0.0002273945
                Um = Coeff2(1) / Math.Exp(Coeff2(2) * GOR) + Coeff2(3) * GOR ^ Coeff2(4) / Math.Exp(Coeff2(5) * GOR)
                Vm = Coeff2(6) / Math.Exp(Coeff2(7) * GOR) + Coeff2(8) * GOR ^ Coeff2(9) / Math.Exp(Coeff2(10) * GOR)
                Wm = Um * Muod ^ Vm
                Coeff2(1) = 0.776644115
                Coeff2(2) = 0.987658646
                Coeff2(3) = -0.190564677
                Coeff2(4) = 0.009147711
                Coeff2(5) = -0.000019111
                Coeff2(6) = 0.00006334
                Um = Coeff2(1) + Coeff2(2) * Math.Log10(Wm) + Coeff2(3) * Math.Log10(GOR) + Coeff2(4) * Wm * Math.Log10(GOR) + Coeff2(5) * (ResP - Pbub)
                Muo = Wm + Coeff2(6) * (ResP - Pbub) * 10 ^ Um
            Else
                ' The dead-oil value comes from MuodCalc, which spells DeGhetto with a hyphen, so the
                ' result depends on MuodCalc recognising that name.
                Muod = MuodCalc(APIGravity, ResP, ResT, Pbub, GOR, If(Correlation = "DeGhetto", "De-Ghetto", Correlation))
                ' The band is chosen by API. The two outer bands subtract (1 - ResP / Pbub) times
                ' a positive term; since that factor is negative here, the value rises. The middle
                ' band uses only Muob and ResP - Pbub.
                If APIGravity <= 10 Then
                    Muo = Muob - (1 - ResP / Pbub) * (0.006456542290346556 * Muod ^ 1.055 * Pbub ^ 0.3132 / 10 ^ (0.0099 * APIGravity))
                ElseIf APIGravity <= 22.3 Then
                    Muo = 0.9886 * Muob + 0.002763 * (ResP - Pbub) * (-0.01153 * Muob ^ 1.7933 + 0.0316 * Muob ^ 1.5939)
                Else
                    Muo = Muob - (1 - ResP / Pbub) * (0.00015649483192248703 * Muod ^ 1.4131 * Pbub ^ 0.6957 / 10 ^ (-0.00288 * APIGravity))
                End If
            End If
        End If

        Return Muo

    End Function

    Public Function PseudoPc1(ByVal GasGravity As Object, ByVal N2 As Object, ByVal H2S As Object, ByVal CO2 As Object) As Object

        Dim Eps, PpcStar As Double
        ' The base value comes from gas gravity alone; GasGravity 0.7 gives about 663.3. The
        ' correction runs only when H2S or CO2 is positive, so nitrogen alone changes nothing.
        Dim Ppc As Object = 756.8 - 131 * GasGravity - 3.6 * GasGravity ^ 2
        If H2S > 0 Or CO2 > 0 Then
            Dim Yhc As Double = 1.0 - N2 / 100 - CO2 / 100 - H2S / 100
            PpcStar = Yhc * Ppc + 493.0 * N2 / 100 + 1071.0 * CO2 / 100 + 1306.0 * H2S / 100
            Eps = 120 * ((CO2 / 100 + H2S / 100) ^ 0.9 - (CO2 / 100 + H2S / 100) ^ 1.6) + 15 * ((H2S / 100) ^ 0.5 - (H2S / 100) ^ 4)
            ' The pressure is rescaled by the corrected temperature from PseudoTc1 divided by that
            ' temperature plus the Eps terms. PseudoTc1 is evaluated twice with the same
            ' arguments.
            Ppc = PpcStar * PseudoTc1(GasGravity, N2, H2S, CO2) / (PseudoTc1(GasGravity, N2, H2S, CO2) + Eps + H2S / 100 * (1 - H2S / 100) * Eps)
        End If
        Return Ppc

    End Function

    Public Function PseudoTc1(ByVal GasGravity As Object, ByVal N2 As Object, ByVal H2S As Object, ByVal CO2 As Object) As Object

        Dim Eps As Double
        ' GasGravity 0.7 gives about 377.6. With 5 percent CO2 and no H2S, Eps is about 7.1, and
        ' it is subtracted after the mixing step.
        Dim Tpc As Object = 169.2 + 349.5 * GasGravity - 74 * GasGravity ^ 2
        If H2S > 0 Or CO2 > 0 Then
            Dim TpcStar As Double
            Dim Yhc As Double = 1.0 - N2 / 100 - CO2 / 100 - H2S / 100
            TpcStar = Yhc * Tpc + 227.0 * N2 / 100 + 548.0 * CO2 / 100 + 672.0 * H2S / 100
            Eps = 120 * ((CO2 / 100 + H2S / 100) ^ 0.9 - (CO2 / 100 + H2S / 100) ^ 1.6) + 15 * ((H2S / 100) ^ 0.5 - (H2S / 100) ^ 4)
            Tpc = TpcStar - Eps
        End If
        Return Tpc

    End Function

    Public Function PseudoPr(ByVal ResP As Object, ByVal PseudoPc As Object) As Object

        Return ResP / PseudoPc

    End Function

    Public Function PseudoTr(ByVal ResT As Double, ByVal PseudoTc As Double) As Object

        ' Adds 460 to ResT before dividing, while PseudoPr uses ResP as given. ResT 200 over 377.6
        ' gives about 1.75.
        Return (ResT + 460) / PseudoTc

    End Function

    Public Function GasViscosity(ByVal GasGravity As Object, ByVal Zfact As Object, ByVal ResP As Object, ByVal ResT As Object) As Object

        Dim K, X, Y As Double
        ' Mg is GasGravity times 28.97, e.g. 20.28 for a gravity of 0.7. K, X and Y depend only on
        ' Mg and temperature; pressure enters only through the density term, as ResP / Zfact.
        Dim Mg As Double = GasGravity * 28.97
        K = (9.379 + 0.01607 * Mg) * (ResT + 460) ^ 1.5 / (209.2 + 19.26 * Mg + (ResT + 460))
        X = 3.448 + 986.4 / (ResT + 460) + 0.01009 * Mg
        Y = 2.447 - 0.2224 * X
        Dim Rho As Double = 0.0160333493666827 * (ResP / Zfact) * (Mg / (10.732 * (ResT + 460)))
        Return K * Math.Exp(X * Rho ^ Y) * 0.0001

    End Function

    Public Function GasCompressibility(ByVal Zfactor As Object, ByVal PseudoPc As Object, ByVal PseudoPr As Object, ByVal PseudoTr As Object) As Object

        Dim A1 As Double = 0.3265
        Dim A10, A11 As Double
        Dim A2 As Double = -1.07
        Dim A3 As Double = -0.5339
        Dim A4 As Double = 0.01569
        Dim A5 As Double = -0.05165
        Dim A6 As Double = 0.5475
        Dim A7 As Double = -0.7361
        Dim A8 As Double = 0.1844
        Dim A9 As Double = 0.1056
        A10 = 0.6134
        A11 = 0.721
        Dim Cpr, dZdRho As Double
        ' Rhor is built from reduced pressure, Z and reduced temperature, and dZdRho is the
        ' density derivative of an eleven-coefficient equation. Dividing Cpr by PseudoPc turns the
        ' reduced compressibility into one per unit pressure.
        Dim Rhor As Double = 0.27 * (PseudoPr / (Zfactor * PseudoTr))
        dZdRho = A1 + A2 / PseudoTr + A3 / PseudoTr ^ 3 + A4 / PseudoTr ^ 4 + A5 / PseudoTr ^ 5 + 2 * Rhor * (A6 + A7 / PseudoTr + A8 / PseudoTr ^ 2) - 5 * Rhor ^ 4 * A9 * (A7 / PseudoTr + A8 / PseudoTr ^ 2) + 2 * A10 * Rhor / PseudoTr ^ 3 * (1 + A11 * Rhor ^ 2 - A11 ^ 2 * Rhor ^ 4) * Math.Exp(-A11 * Rhor ^ 2)
        Cpr = 1 / PseudoPr - 0.27 / (Zfactor ^ 2 * PseudoTr) * (dZdRho / (1 + Rhor / Zfactor * dZdRho))
        Return Cpr / PseudoPc

    End Function

    Public Function Zfactor(ByVal PseudoPr As Double, ByVal PseudoTr As Double) As Object

        Dim Dfy, Fy As Double
        Dim Iter As Integer
        Dim Y As Double = 0.001
        Dim T As Double = 1 / PseudoTr
        ' Newton's method on Fy, starting from Y = 0.001 and run exactly 50 times with no
        ' convergence test; Z is then recovered from the final Y.
        For Iter = 1 To 50
            Fy = -0.06125 * PseudoPr * T * Math.Exp(-1.2 * (1 - T) ^ 2) + (Y + Y ^ 2 + Y ^ 3 - Y ^ 4) / (1 - Y) ^ 3 - (14.76 * T - 9.76 * T ^ 2 + 4.58 * T ^ 3) * Y ^ 2 + (90.7 * T - 242.2 * T ^ 2 + 42.4 * T ^ 3) * Y ^ (2.18 + 2.82 * T)
            Dfy = (1 + 4 * Y + 4 * Y ^ 2 - 4 * Y ^ 3 + Y ^ 4) / (1 - Y) ^ 4 - (29.52 * T - 19.52 * T ^ 2 + 9.16 * T ^ 3) * Y + (2.18 + 2.82 * T) * (90.7 * T - 242.2 * T ^ 2 + 42.4 * T ^ 3) * Y ^ (1.18 + 2.82 * T)
            Y = Y - Fy / Dfy
        Next
        Return 0.06125 * PseudoPr * T * Math.Exp(-1.2 * (1 - T) ^ 2) / Y

    End Function

    Public Function Bg(ByVal Zfact As Object, ByVal ResP As Object, ByVal ResT As Object) As Object

        ' Proportional to Z (ResT + 460) / ResP; Z 0.9, ResT 200 and ResP 2000 give about 0.00837.
        Return 0.028173076923076922 * Zfact * (ResT + 460) / ResP

    End Function

    Public Function GasDensity(ByVal GasGravity As Double, ByVal ResP As Double, ByVal ResT As Double, ByVal Zfactor As Double) As Object

        ' Adds 459.67 to ResT where Bg, PseudoTr and GasViscosity add 460, so at ResT 200 the
        ' results differ by about 0.05 percent.
        Return 28.9625 * GasGravity * ResP / (Zfactor * 10.732 * (ResT + 459.67))

    End Function

    Public Function OilDensity(ByVal APIGravity As Double, ByVal GasGravity As Double, ByVal GOR As Double, ByVal Bo As Double) As Object

        Dim OilSG As Double
        Dim RhoAir As Double = 0.076079
        OilSG = 141.5 / (APIGravity + 131.5)
        ' Adds a gas term, proportional to GasGravity * GOR, to the oil term from the API specific
        ' gravity, then divides by Bo. API 35, GasGravity 0.75, GOR 500 and Bo 1.3066 give about
        ' 44.45.
        Return (OilSG * 62.37 + GasGravity * RhoAir * GOR / 5.615) / Bo

    End Function

    Public Function OilDensityUndersat(ByVal Rhob As Double, ByVal Co As Double, ByVal Pbo As Double, ByVal ResP As Double) As Object

        ' Grows with ResP for positive Co, and returns Rhob unchanged when ResP equals Pbo.
        Return Rhob * Math.Exp(Co * (ResP - Pbo))

    End Function

    Public Function OilSurfTens(ByVal ResP As Double, ByVal ResT As Double, ByVal APIGravity As Double) As Object

        Dim So100 As Double
        Dim So68 As Double = 39 - 0.2571 * APIGravity
        So100 = 37.5 - 0.2571 * APIGravity
        ' Blends linearly between the 68 and 100 values over a 32-wide span, clamps at both ends,
        ' then scales by a pressure factor. API 35 at ResT 84 gives about 29.25, and the pressure
        ' factor is 1 at ResP 0.
        Dim SoT As Double = So68 - (ResT - 68) * (So68 - So100) / 32
        If ResT < 68 Then SoT = So68
        If ResT >= 100 Then SoT = So100
        Return SoT * (1 - 0.024 * ResP ^ 0.45)

    End Function

    ''' <summary>
    ''' The parameters named Pb_Calculated, GOR and Bob_Calculated hide the module fields of the
    ''' same names inside this routine, so callers must pass those values in. Everything else, such
    ''' as APIGravity, ResTi, ResPa, Swc and the correlation names, comes from module fields.
    ''' </summary>
    Public Sub NpN_GOR(ByVal Pb_Calculated As Object, ByVal GOR As Object, ByVal Bob_Calculated As Object)

        gPressure(0) = Pb_Calculated
        gRs(0) = GOR
        gBo(0) = Bob_Calculated
        ' MuoCalc gets Pb_Calculated as both ResP and Pbub, which keeps its undersaturated
        ' adjustment off.
        gUo(0) = MuoCalc(APIGravity, GasGravity, Pb_Calculated, ResTi, Pb_Calculated, GOR, UoCorrelation)
        ' PseudoPc1 and PseudoTc1 depend only on gas gravity and composition, so they give the
        ' same values at every step; only the reduced pressure changes.
        gZfactor(0) = Zfactor(PseudoPr(gPressure(0), PseudoPc1(GasGravity, N2, H2S, CO2)), PseudoTr(ResTi, PseudoTc1(GasGravity, N2, H2S, CO2)))
        gUg(0) = GasViscosity(GasGravity, gZfactor(0), gPressure(0), ResTi)
        gBg(0) = Bg(gZfactor(0), gPressure(0), ResTi)
        ' Step 0 starts with oil saturation at 1 - Swc for both the start and the end of the step,
        ' so the gas saturation is zero.
        gSo1(0) = 1 - Swc
        gSo2(0) = 1 - Swc
        ' Step 0 recovery comes from the module field NpbRF, which must be set before this call.
        ' The same value is added to the recovery of every later step.
        gNpN(0) = NpbRF
        gGOR(0) = GOR

        Dim i As Integer
        For i = 1 To 50
            ' Pressures drop in 50 equal steps from the bubble point to ResPa. With Pb 2500 and
            ' ResPa 500 each step is 40, so step 1 is at 2460 and step 50 at 500.
            gPressure(i) = gPressure(0) - (gPressure(0) - ResPa) * (i / 50)
            ' Rs, Bo and oil viscosity at each step come from the chosen correlations, with the
            ' step pressure passed as ResP for Bo and viscosity and as the bubble point for Rs.
            gRs(i) = GORCalc(APIGravity, GasGravity, ResTi, gPressure(i), PbCorrelation)
            gBo(i) = BoCalc(APIGravity, GasGravity, gPressure(i), ResTi, Pb_Calculated, gRs(i), BoCorrelation)
            gUo(i) = MuoCalc(APIGravity, GasGravity, gPressure(i), ResTi, Pb_Calculated, gRs(i), UoCorrelation)
            gZfactor(i) = Zfactor(PseudoPr(gPressure(i), PseudoPc1(GasGravity, N2, H2S, CO2)), PseudoTr(ResTi, PseudoTc1(GasGravity, N2, H2S, CO2)))
            gUg(i) = GasViscosity(GasGravity, gZfactor(i), gPressure(i), ResTi)
            gBg(i) = Bg(gZfactor(i), gPressure(i), ResTi)
            ' gAp, gBp and gCp average the values at steps i-1 and i and divide by the pressure
            ' change, which is negative because pressure falls. gBp also carries the averaged
            ' oil-to-gas viscosity ratio.
            gAp(i) = (gBg(i - 1) + gBg(i)) / 2 / ((gBo(i - 1) + gBo(i)) / 2) * (gRs(i) - gRs(i - 1)) / (gPressure(i) - gPressure(i - 1))
            gBp(i) = 1 / ((gBo(i - 1) + gBo(i)) / 2) * (gBo(i) - gBo(i - 1)) / (gPressure(i) - gPressure(i - 1)) * ((gUo(i - 1) / gUg(i - 1) + gUo(i) / gUg(i)) / 2)
            gCp(i) = 1 / ((gBg(i - 1) + gBg(i)) / 2) * (gBg(i) - gBg(i - 1)) / (gPressure(i) - gPressure(i - 1))
            ' Each step starts from the oil saturation left by the previous one, so the steps
            ' chain and must run in order.
            gSo1(i) = gSo2(i - 1)
            ' A negative krg/kro ratio, possible while gas saturation is below Sgc, is set to 0.
            ' krg and kro are each evaluated twice here.
            If krg(Swc, Sor, Sgc, krgep, 1 - Swc - gSo1(i)) / kro(Swc, Sor, gSo1(i)) < 0 Then
                gkrgkro(i) = 0
            Else
                gkrgkro(i) = krg(Swc, Sor, Sgc, krgep, 1 - Swc - gSo1(i)) / kro(Swc, Sor, gSo1(i))
            End If
            ' Computes the saturation drop over the step from the pressure change, taking 1 - So -
            ' Swc as the gas saturation. The denominator grows with krg/kro times the viscosity
            ' ratio.
            gDSo(i) = (gPressure(i - 1) - gPressure(i)) * (gSo1(i) * gAp(i) + gSo1(i) * gBp(i) * gkrgkro(i) - (1 - gSo1(i) - Swc) * gCp(i)) / (1 + gkrgkro(i) * (gUo(i) / gUg(i)))
            gSo2(i) = gSo1(i) - gDSo(i)
            ' Recovery is 1 - So2 / (1 - Swc) * Bo0 / Boi, plus the step-0 value taken from NpbRF.
            gNpN(i) = 1 - gSo2(i) / (1 - Swc) * gBo(0) / gBo(i) + gNpN(0)
        Next

        ' Copies step 50 into the spare slot so the averaging in the next loop has a partner at i
        ' = 50.
        gkrgkro(51) = gkrgkro(50)

        For i = 1 To 50
            ' Each step's ratio is Rs plus the averaged krg/kro times the oil-to-gas viscosity
            ' ratio times Bo / Bg; gGOR(0) keeps the GOR passed in.
            gGOR(i) = (gkrgkro(i + 1) + gkrgkro(i)) / 2 * (gUo(i) / gUg(i)) * gBo(i) / gBg(i) + gRs(i)
        Next

    End Sub

    Public Function Calc_NpbRF(ByVal ResPi As Object, ByVal Pb_Calculated As Object, ByVal Boi_Calculated As Object, ByVal Bob_Calculated As Object) As Object

        Dim Ce As Double
        ' Co is the average oil compressibility implied by Bo going from Boi at ResPi to Bob at
        ' the bubble point. Ce then adds the water (Cw) and formation (Cf) terms, weighted by the
        ' module's Swc. Example: Boi 1.28, Bob 1.30, ResPi 4000, Pb 2500, Swc 0.2, Cw 3E-6 and Cf
        ' 4E-6 give about 0.0239.
        Dim Co As Double = (Bob_Calculated - Boi_Calculated) / (Boi_Calculated * (ResPi - Pb_Calculated))
        Ce = (Co * (1 - Swc) + Cw * Swc + Cf) / (1 - Swc)
        Return Boi_Calculated * Ce * (ResPi - Pb_Calculated) / Bob_Calculated

    End Function

    Public Function DegCtoDegF(ByVal DegC As Double) As Double

        ' 100 gives 212, and DegFtoDegC maps it back to 100.
        Return DegC * 1.8 + 32

    End Function

    Public Function DegFtoDegC(ByVal DegF As Double) As Double

        Return (DegF - 32) / 1.8

    End Function

#End Region

#End Region

#Region "Reserves"

    Public STOOIP As Double
    Public fNpN() As Double
    Public fGOR() As Double
    Public fCumGasProd() As Double
    Public fGasProd() As Double
    Public NpbRF As Decimal

#End Region

#Region "Well Events"

    Public Curve As Integer
    Public CalcWells As Integer
    Public WellsPeriod() As Date
    Public DrillFirstWell As Double
    Public DrillLastWell As Double
    Public CompFirstWell As Double
    Public CompLastWell As Double

    Public DrillPerform As Integer
    Public CompPerform As Integer

#End Region

#Region "Common Functions"

    Public Enum area
        wholeForm
        clientRectangle
    End Enum

    ''' <summary>
    ''' Copies pixels from the screen rather than rendering the form, which is why the form is
    ''' brought to the front first. Anything still overlapping the rectangle appears in the image,
    ''' and the caller owns the returned Bitmap.
    ''' </summary>
    Public Function captureForm(ByVal frm As Form, ByVal printArea As area) As Bitmap

        Dim s As Graphics
        Dim bmp As Bitmap = Nothing
        frm.BringToFront()

        If printArea = area.clientRectangle Then
            bmp = New Bitmap(frm.ClientSize.Width, frm.ClientSize.Height)
            s = Graphics.FromImage(bmp)
            ' The client origin is converted to screen coordinates here, while the whole-form case
            ' uses frm.Location directly as the screen origin.
            s.CopyFromScreen(frm.PointToScreen(frm.ClientRectangle.Location), Point.Empty, frm.ClientSize)
            s.Dispose()
        ElseIf printArea = area.wholeForm Then
            bmp = New Bitmap(frm.Width, frm.Height)
            s = Graphics.FromImage(bmp)
            s.CopyFromScreen(frm.Location, Point.Empty, frm.Size)
            s.Dispose()
        End If

        Return bmp
    End Function

    Public Function FindSOCM(ByVal FindDate As Date) As Date

        ' Returns the first day of the date's month; FindSOCY and FindSOCSY do the same for the
        ' year and the half-year.
        Return DateSerial(Year(FindDate), Month(FindDate), 1)

    End Function

    Public Function FindSOCY(ByVal FindDate As Date) As Date

        Return DateSerial(Year(FindDate), 1, 1)

    End Function

    Public Function FindSOCSY(ByVal FindDate As Date) As Date

        ' Months 1 to 6 map to the first of January and months 7 to 12 to the first of July, both
        ' in the date's year.
        If Month(FindDate) < 7 Then

            Return DateSerial(Year(FindDate), 1, 1)

        Else

            Return DateSerial(Year(FindDate), 7, 1)

        End If

    End Function

    Public Function RoundUp(ByVal num As Double) As Integer

        Try

            ' Adds 1 when there is a positive fraction, then truncates, so 2.1 gives 3 and 3.0
            ' stays 3. A negative number has a negative fraction, so -2.5 truncates to -2. A value
            ' outside the Integer range throws on return, and the Catch then shows a message and
            ' returns 0.
            Dim diff As Double = num - Math.Truncate(num)
            num = CType(IIf(diff > 0, num + 1, num), Double)
            Return Math.Truncate(num)

        Catch ex As Exception

            MessageBox.Show("Error occured in: " & ex.StackTrace & vbCrLf + vbCrLf + "Error: " & ex.Message, "Error.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0

        End Try

    End Function

    Public Sub calcRSqrValues(ByVal xVal() As Double, ByVal yVal() As Double, ByVal NumPoints As Integer, ByRef rSquared As Double)

        ' IF you need also the slope and intercept then add these params as ByRef variables
        Dim xValSum, yValSum, xValPowSum, yValPowSum, sXOX, sYOY, sXOY, xyValSum, denomValSum As Double
        Dim corrSqrValue, corrLinregGrad, corrLinregIntcpt, corrValueR As Double
        Dim idx As Integer

        xValSum = 0
        yValSum = 0
        xValPowSum = 0
        yValPowSum = 0
        sXOX = 0
        sYOY = 0
        sXOY = 0
        xyValSum = 0
        denomValSum = 0

        ' The arrays are read from index 1 to NumPoints; index 0 is ignored.
        For idx = 1 To NumPoints
            xyValSum = xyValSum + xVal(idx) * yVal(idx)
            xValSum = xValSum + xVal(idx)
            yValSum = yValSum + yVal(idx)
            xValPowSum = xValPowSum + xVal(idx) * xVal(idx)
            yValPowSum = yValPowSum + yVal(idx) * yVal(idx)

        Next

        ' The squared sums are rounded to two decimals before they enter the formulas below.
        xValPowSum = Math.Round(xValPowSum, 2)
        yValPowSum = Math.Round(yValPowSum, 2)

        sXOX = xValPowSum - xValSum * xValSum / NumPoints
        sYOY = yValPowSum - yValSum * yValSum / NumPoints
        sXOY = NumPoints * xyValSum - xValSum * yValSum

        ' r is (n Sxy - Sx Sy) divided by the square root of the product of the x and y spreads.
        ' For x = 1, 2, 3 and y = 2, 4, 6 the numerator is 12 and the square root of 144 is 12, so
        ' r squared is 1. Only r squared leaves the routine.
        denomValSum = (NumPoints * xValPowSum - xValSum ^ 2) * (NumPoints * yValPowSum - yValSum ^ 2)

        corrLinregGrad = xyValSum - xValSum * yValSum / NumPoints
        corrLinregGrad = corrLinregGrad / sXOX
        corrLinregIntcpt = xValSum / NumPoints
        corrLinregIntcpt = corrLinregIntcpt - yValSum / NumPoints
        corrValueR = sXOY / (Math.Sqrt(denomValSum))
        corrSqrValue = corrValueR ^ 2

        rSquared = corrSqrValue

    End Sub

    Public Sub IntersectPoint(ByVal X1 As Double, ByVal Y1 As Double, ByVal X2 As Double, ByVal Y2 As Double, ByVal A1 As Double, ByVal B1 As Double, ByVal A2 As Double, ByVal B2 As Double, ByRef XInter As Double, ByRef YInter As Double, ByRef SegmentsIntersect As Boolean)

        ' Segment one runs from (X1, Y1) to (X2, Y2) and segment two from (A1, B1) to (A2, B2).
        SegmentsIntersect = False
        Dim D1, D2, den, den2 As Double

        D1 = X2 - X1
        D2 = Y2 - Y1

        Dim DX As Double = (A2 - A1)
        Dim DY As Double = (B2 - B1)

        ' A zero cross product means the segments are parallel or collinear. They are then
        ' reported as not intersecting, even when they overlap, and XInter and YInter are left
        ' unchanged.
        If DX * D2 - DY * D1 = 0 Then
            SegmentsIntersect = False
        Else
            ' den is the fraction along segment two and den2 the fraction along segment one, and
            ' both must lie in 0 to 1. For (0,0)-(2,2) against (0,2)-(2,0) both are 0.5 and the
            ' point is (1,1).
            den = (D1 * (B1 - Y1) + D2 * (X1 - A1)) / (DX * D2 - DY * D1)
            den2 = (DX * (Y1 - B1) + DY * (A1 - X1)) / (DY * D1 - DX * D2)

            SegmentsIntersect = (den >= 0) And (den <= 1) And (den2 >= 0) And (den2 <= 1)

            If SegmentsIntersect Then

                XInter = X1 + den2 * D1
                YInter = Y1 + den2 * D2

            End If
        End If
    End Sub

    Public Sub LicenseXMLNodeValues(ByVal filename As String, ByRef LicensedTOValue As String, ByRef CompanyValue As String, ByRef _
     ProductIDValue As String, ByRef VersionValue As String, ByRef LicenseIDValue As String)

        ' Declare XmlTextReader
        Dim xmlReader = New Xml.XmlTextReader(filename)

        ' Set WhiteSpace handling to None (Ignore all whitespace)
        xmlReader.WhitespaceHandling = Xml.WhitespaceHandling.None
        ' Do not resolve external entities
        xmlReader.XmlResolver = Nothing

        ' On a start tag with one of the five names, one more Read moves to its first child, and
        ' that node's Value is taken; an empty element therefore yields an empty string. A
        ' repeated element overwrites the earlier value, names match case-sensitively, and
        ' arguments whose element is absent keep what the caller passed.
        Do While xmlReader.Read()
            If xmlReader.Name.Equals("LicensedTO") AndAlso xmlReader.IsStartElement() Then
                ' Read the Text value within the element
                xmlReader.Read()
                LicensedTOValue = xmlReader.Value
            End If
            If xmlReader.Name.Equals("Company") AndAlso xmlReader.IsStartElement() Then
                ' Read the Text value within the element
                xmlReader.Read()
                CompanyValue = xmlReader.Value
            End If
            If xmlReader.Name.Equals("ProductID") AndAlso xmlReader.IsStartElement() Then
                ' Read the Text value within the element
                xmlReader.Read()
                ProductIDValue = xmlReader.Value
            End If
            If xmlReader.Name.Equals("Version") AndAlso xmlReader.IsStartElement() Then
                ' Read the Text value within the element
                xmlReader.Read()
                VersionValue = xmlReader.Value
            End If
            If xmlReader.Name.Equals("LicenseID") AndAlso xmlReader.IsStartElement() Then
                ' Read the Text value within the element
                xmlReader.Read()
                LicenseIDValue = xmlReader.Value
            End If
        Loop
        ' Close the XmlTextReader
        xmlReader.close()
    End Sub

    Public Function FileExists(ByRef FullFileName As String) As Boolean

        On Error GoTo NoSir ' set up error handling.

        ' Always uses file number 1, so any failure to open, including a missing file, a locked
        ' file or number 1 already being open, jumps to NoSir and returns False.
        FileOpen(1, FullFileName, OpenMode.Input) ' attempts to open the file
        FileClose(1) ' close the file
        FileExists = True ' function is true if we get this far.
        Exit Function

NoSir:
        FileExists = False ' return false.
        Exit Function

    End Function

    Public Sub RecursivelyFormatForWinXP(ByVal control As Control)

        For i As Integer = 0 To control.Controls.Count - 1
            ' Only controls whose direct base type is ButtonBase get the system flat style; a
            ' class one level further down is not matched. Every child is visited recursively.
            If control.Controls(i).GetType.BaseType Is GetType(ButtonBase) Then _
                CType(control.Controls(i), ButtonBase).FlatStyle = FlatStyle.System

            If control.Controls.Count > 0 Then RecursivelyFormatForWinXP(control.Controls(i))

        Next

    End Sub

    Public Sub LOCATQ(ByVal XX() As Double, ByVal n As Integer, ByVal X As Double, ByRef j As Integer)

        Dim Jlower As Integer
        Dim Jmid As Integer
        Dim Jupper As Integer

        ' Bisection over 1 to n, with sentinels at 0 and n+1. For an ascending table, j ends as
        ' the last index with XX(j) below X: 0 when X is at or below XX(1), and n when X is above
        ' XX(n). If XX(n) is not above XX(1), the test is always false and j comes back 0.
        Jlower = 0
        Jupper = n + 1

        'Start of iterative loop
        Do While (Jupper - Jlower) > 1

            Jmid = Int((Jupper + Jlower) / 2)

            'Determine if the current Jmid location is below or above X
            'and divide the work interval in half
            If (XX(n) > XX(1)) And (X > XX(Jmid)) Then
                Jlower = Jmid
            Else
                Jupper = Jmid
            End If

        Loop

        j = Jlower

    End Sub

    Public Function Interpolate_YValue(ByVal Y_Upper, ByVal Y_Lower, ByVal X_Upper, ByVal X_Lower, ByVal X_Value)

        ' The untyped parameters make this late-bound. X_Value 2.5, between X values 0 and 10 with
        ' Y values 0 and 100, gives 25.
        Return Y_Lower + ((Y_Upper - Y_Lower) * (X_Value - X_Lower)) / (X_Upper - X_Lower)

    End Function

    Public Sub AVEVAR(ByVal DATAQ() As Double, ByVal N As Integer, ByRef AVE As Double, ByRef VAR As Double)

        Dim j As Integer
        Dim NPTS As Integer
        Dim S As Double
        AVE = 0
        VAR = 0
        NPTS = 0
        ' The sum takes every entry, but the divisor counts only positive entries, and
        ' non-positive entries add nothing to the variance. The data 2, 4, 0 give an average of 3
        ' and a variance of 2, dividing by NPTS - 1.
        For j = 1 To N
            AVE = AVE + DATAQ(j)
            If DATAQ(j) > 0 Then NPTS = NPTS + 1
        Next
        If NPTS > 0 Then
            AVE = AVE / NPTS
        Else
            AVE = 0
        End If
        For j = 1 To N
            If DATAQ(j) > 0 Then S = DATAQ((j)) - AVE Else S = 0
            VAR = VAR + S * S
        Next
        VAR = VAR / (NPTS - 1)
        Exit Sub

    End Sub

    Public Sub POLINT(ByVal XA() As Double, ByVal YA() As Double, ByVal N As Integer, ByVal X As Double, ByRef Y As Double, ByRef DY As Double)

        Dim C(N), D(N) As Object
        Dim i As Integer, M As Integer, NS As Object
        Dim DEN As Object
        Dim DIF, DIFT As Object, HO As Object, HP As Object, W As Object
        ' Starts from the tabulated Y nearest X, then adds one correction per column of the C and
        ' D tables, choosing whichever keeps the path centred. DY ends as the last correction
        ' added, which hints at the error size. The points (1,1), (2,4), (3,9) at X 2.5 return
        ' 6.25.
        NS = 1
        DIF = Math.Abs(X - XA(1))
        For i = 1 To N
            DIFT = Math.Abs(X - XA(i))
            If DIFT < DIF Then
                NS = i
                DIF = DIFT
            End If
            C(i) = YA(i)
            D(i) = YA(i)
        Next
        Y = YA(NS)
        NS = NS - 1
        For M = 1 To N - 1
            For i = 1 To N - M
                HO = XA(i) - X
                HP = XA(i + M) - X
                W = C(i + 1) - D(i)
                DEN = HO - HP
                ' Two equal XA values make DEN zero, and the routine then returns with Y holding
                ' only the corrections added so far.
                If DEN = 0 Then
                    Exit Sub
                End If
                DEN = W / DEN
                D(i) = HP * DEN
                C(i) = HO * DEN
            Next
            If (2 * NS < (N - M)) Then
                DY = C(NS + 1)
            Else
                DY = D(NS)
                NS = NS - 1
            End If
            Y = Y + DY
        Next

        Erase C
        Erase D
        Exit Sub

    End Sub

    Public Sub RATINT(ByVal XA() As Double, ByVal YA() As Double, ByVal n As Integer, ByVal X As Double, ByRef Y As Double, ByRef DY As Double)

        Dim TINY As Double
        TINY = 1.0E-25
        Dim C() As Object
        Dim D() As Object
        Dim DD As Object
        Dim H As Double
        Dim T As Object
        Dim hh As Object
        Dim i As Integer
        Dim NS As Object
        Dim M As Integer
        Dim DAA As Object

        ReDim C(n)
        ReDim D(n)
        NS = 1
        hh = Math.Abs(X - XA(1))
        For i = 1 To n
            H = Math.Abs(X - XA(i))
            ' An X equal to a node returns that node's Y, with DY set to 0, straight away.
            If H = 0.0 Then
                Y = YA(i)
                DY = 0.0
                Erase D
                Erase C
                Exit Sub
            ElseIf H < hh Then
                NS = i
                hh = H
            End If
            C(i) = YA(i)
            ' TINY keeps D from equalling C exactly, which avoids a zero-over-zero in the first
            ' column when a Y value is 0.
            D(i) = YA(i) + TINY
        Next

        Y = YA(NS)
        NS = NS - 1
        For M = 1 To n - 1
            For i = 1 To n - M
                DAA = C(i + 1) - D(i)
                H = XA(i + M) - X
                T = (XA(i) - X) * D(i) / H
                DD = T - C(i + 1)
                ' A zero DD means the rational function has a pole at X; DY is set to -999, and Y
                ' keeps its partial sum.
                If DD = 0.0 Then
                    DY = -999
                    Exit Sub
                End If
                DD = DAA / DD
                D(i) = C(i + 1) * DD
                C(i) = T * DD
            Next

            If (2 * NS) < (n - M) Then
                DY = C(NS + 1)
            Else
                DY = D(NS)
                NS = NS - 1
            End If

            Y = Y + DY
        Next

        Erase D
        Erase C
        Exit Sub

    End Sub

    Public Sub HUNT(ByVal XX() As Double, ByVal N As Integer, ByVal X As Double, ByRef JLO As Double)

        Dim inc As Integer
        Dim JHI As Integer
        Dim Jm As Integer
        Dim ASCEND As Boolean

        ' Handles ascending or descending tables through ASCEND. A JLO guess within 1 to N is
        ' widened by doubling steps up or down until X is bracketed, then bisected; a guess
        ' outside that range falls back to bisection over 0 to N+1. An ascending table 1 to 10
        ' with guess 2 and X 7.5 expands to the bracket 5 to 9 and ends at 7.
        ASCEND = (XX(N) > XX(1))

        If (JLO <= 0) Or (JLO > N) Then
            JLO = 0
            JHI = N + 1
        Else
            inc = 1
            If ((X >= XX(JLO)) = ASCEND) Then
                Do
                    JHI = JLO + inc
                    If (JHI > N) Then
                        JHI = N + 1
                        Exit Do
                    ElseIf ((X >= XX(JHI)) = ASCEND) Then
                        JLO = JHI
                        inc = inc + inc
                    Else
                        Exit Do

                    End If
                Loop
            Else
                JHI = JLO
                Do
                    JLO = JHI - inc
                    If (JLO < 1) Then
                        JLO = 0
                        Exit Do
                    ElseIf ((X < XX(JLO)) = ASCEND) Then
                        JHI = JLO
                        inc = inc + inc
                    Else
                        Exit Do

                    End If
                Loop
            End If
        End If
        ' A result of 0 or N means X lies outside the table, below or above it.
        Do While ((JHI - JLO) <> 1)
            Jm = Int((JHI + JLO) / 2)
            If ((X > XX(Jm)) = ASCEND) Then
                JLO = Jm
            Else
                JHI = Jm
            End If
        Loop

        Exit Sub

    End Sub

    Public Sub ControlSetFocus(ByVal control As Control)
        If control.CanFocus Then control.Focus()
    End Sub

    Public Sub CopyAllListView(ByRef lvwView As ListView, ByVal sSeparator As String)
        '==================================================================================================================
        'DESCRIPTION: Copies column's titles(Column header text only) and all items/subitems to clipboard. 
        'PARAMETERS: lvwView-> the new control variable for the ListView control; sSeparator-> all the items in the list 
        'will be separated with tab or coma.
        'RETURN: none
        '==================================================================================================================
        Dim lvwItemRow As ListViewItem
        Dim i As Integer = 0
        Dim sColText1 As String = ""
        Dim sColText2 As String = ""
        Dim sItemText As String
        Dim sSubItemText As String
        Dim iColNumber As Integer

        Try
            ' The header text is joined with the separator, with none after the last column.
            With lvwView
                For i = 0 To .Columns.Count - 1
                    sColText1 = .Columns(i).Text
                    'fill the first line(column titles)
                    If i < .Columns.Count - 1 Then sColText2 = sColText2 & sColText1 & sSeparator Else sColText2 = sColText2 & sColText1
                Next
            End With
            'the rest of the lines
            sItemText = ""
            sSubItemText = ""
            iColNumber = 0
            ' With no columns the count is clamped to 0, and each row is then just its item text
            ' followed by a separator.
            iColNumber = lvwView.Columns.Count - 1
            If iColNumber < 0 Then iColNumber = 0
            With lvwView
                For Each lvwItemRow In .Items
                    sItemText = lvwItemRow.Text & sSeparator 'fill the rest of the control starting with the first column
                    If iColNumber > 0 Then
                        For i = 1 To iColNumber
                            ' A row with fewer subitems than columns makes SubItems(i) throw; the
                            ' Catch then shows its message, and nothing is copied.
                            If i < iColNumber Then sItemText = sItemText & lvwItemRow.SubItems(i).Text & sSeparator Else sItemText = sItemText & lvwItemRow.SubItems(i).Text
                        Next 'loop through the columns in one item
                    End If
                    sSubItemText = sSubItemText & sItemText & vbNewLine
                    sItemText = ""
                Next 'loop through all the items
            End With
            'finally, paste it in the clipboard
            If sSubItemText.Length > 0 Then
                ' Removes the final vbNewLine, which is two characters, then puts the header line
                ' on top. SetDataObject with True leaves the text on the clipboard after the
                ' program exits. With no rows nothing is copied, not even the header.
                sSubItemText = sSubItemText.Substring(0, Len(sSubItemText) - 2)
                sSubItemText = sColText2 & vbNewLine & sSubItemText
                Clipboard.SetDataObject(sSubItemText, True)
            End If
        Catch ex As Exception
            MessageBox.Show("Error while coping column titles", "Copy Error", MessageBoxButtons.OK)
        End Try

    End Sub

#End Region

#Region "Correlations"

#Region "Branch and Equation Settings"

    Public Method As String
    Public SumSq As Double
    Public Message As String

    Public SumSqTrace() As Double
    Public Alpha(,) As Double
    ''' <summary>
    ''' Working arrays for LLSqFit, sized again on each call.
    ''' </summary>
    Private Beta() As Double
    Private COVAR(,) As Double
    Public NTerms As Integer
    Public NLTerms As Integer
    Public NPts As Integer
    Private PFuncVal() As Double
    Public GoneWrong As Boolean
    Public DataX2() As Double
    Public DataY2() As Double
    Public OwnEquation As Boolean
    Private Beta2(,) As Object

    Public YAutoScaler As Double
    Public tmpYAutoScaler As Double

#End Region

#Region "Branch Variables"

    Public FixQiRate As Double
    Public GlobalQaQi As Double
    Public OilPIMethod As String

    Public NPT As Integer
    Public X2() As Double
    Public Y2() As Double
    Public ABDEV, MGrad, CConst, AConst, BGrad, CHI2Goodness As Double
    Public ARR() As Double

    Public AA As Double

#End Region

#Region "Curve Fitting Members"

    Public inp_xdata() As Double
    Public inp_ydata() As Double
    Public inp_theta() As Double
    Public inp_nobs As Integer
    Public inp_nparm As Integer

    Public Function GetNLVals(ByVal Method As String, ByRef P() As Double, ByRef X As Double) As Double

        Dim Q As Double
        If Method = "Constant PI" Then
            ' For Constant PI, P(1) divides X and P(2) is the intercept. Vogel with P(1) 1000,
            ' P(2) 3000 and X 1500 gives 700. An unlisted Method returns 0.
            Q = P(2) - X / P(1)
        ElseIf Method = "Vogel" Then
            Q = P(1) * (1 - 0.2 * (X / P(2)) - 0.8 * (X / P(2)) ^ 2)
        ElseIf Method = "Fetkovich" Then
            Q = P(1) * (P(2) ^ 2 - X ^ 2) ^ P(3)
        End If
        Return Q

    End Function

    Public Sub LLSqFit()

        Dim Bad As Boolean
        ' ReDim clears the sums on every call. Beta is sized by NPts but indexed up to NTerms, so
        ' NPts must be at least NTerms.
        ReDim Beta(NPts)
        ReDim COVAR(NTerms, NTerms)
        ReDim PFuncVal(NTerms)
        Dim i, l, m, j, k As Integer
        Dim Yi As Double

        For i = 1 To NPts
            ' GetLVals fills PFuncVal in place, because an array passed ByVal still shares its
            ' elements. Only the lower triangle of the normal matrix is summed here; it is
            ' mirrored afterwards.
            GetLVals(DataX2(i), PFuncVal)
            Yi = DataY2(i)
            For j = 1 To NTerms
                For k = 1 To j
                    COVAR(j, k) = COVAR(j, k) + PFuncVal(j) * PFuncVal(k)
                Next
                Beta(j) = Beta(j) + Yi * PFuncVal(j)
            Next
        Next

        For l = 2 To NTerms
            For m = 1 To l - 1
                COVAR(m, l) = COVAR(l, m)
            Next
        Next

        ' GaussJordan overwrites COVAR with its inverse and Beta with the coefficients. On failure
        ' a message is shown and every Params entry up to NTerms is set to 0.
        GaussJordan(COVAR, NTerms, Beta, Bad)

        If Bad Then
            MsgBox("There was an error in the Linear Least Squares fit", MsgBoxStyle.OkOnly)
            For j = 1 To NTerms
                Params(j) = 0
            Next
        Else
            For j = 1 To NTerms
                Params(j) = Beta(j)
            Next
        End If

    End Sub

    Public Sub GetLVals(ByVal X As Double, ByVal PFuncVal() As Double)

        Dim FuncVal As Double
        Dim i As Integer

        ' OwnEquation gives the fixed basis 1, X and X squared in slots 1 to 3, ignoring func and
        ' power.
        If OwnEquation Then
            PFuncVal(1) = 1
            PFuncVal(2) = X
            PFuncVal(3) = X ^ 2
        Else
            For i = 1 To NTerms
                ' Codes: 0 constant, 1 X itself, 2 natural log, 3 the code-2 value divided by ln
                ' 10, 4 exp, 5 sin, 6 cos, 7 tan, 8 atan. Codes 2 to 8 take n(i) * X, and every
                ' non-constant value is raised to power(i). The log of a non-positive argument
                ' gives 0.
                Select Case func(i)
                    Case 0
                        FuncVal = 1
                    Case 1
                        FuncVal = X ^ power(i)
                    Case 2, 3
                        If n(i) * X <= 0 Then
                            FuncVal = 0
                        Else
                            FuncVal = Math.Log(n(i) * X) ^ power(i)
                        End If
                        If func(i) = 3 Then FuncVal = FuncVal / 2.30258509299405
                    Case 4
                        FuncVal = Math.Exp(n(i) * X) ^ power(i)
                    Case 5
                        FuncVal = Math.Sin(n(i) * X) ^ power(i)
                    Case 6
                        FuncVal = Math.Cos(n(i) * X) ^ power(i)
                    Case 7
                        FuncVal = Math.Tan(n(i) * X) ^ power(i)
                    Case 8
                        FuncVal = Math.Atan(n(i) * X) ^ power(i)
                End Select
                ' Inv(i) turns the term into its reciprocal; a zero term stays 0.
                If Inv(i) Then
                    If FuncVal = 0 Then PFuncVal(i) = 0 Else PFuncVal(i) = 1 / FuncVal
                Else
                    PFuncVal(i) = FuncVal
                End If
            Next
        End If

    End Sub

    Public Sub MEDFIT(ByVal XD() As Double, ByVal YD() As Double, ByVal NDATA As Integer, ByRef A As Double, ByRef B As Double, ByRef ABDEVD As Double)

        ' Fits y = A + B x by minimising absolute deviations. X2, Y2 and NPT are module fields
        ' because ROFUNC reads them. The least-squares line gives the starting slope, and its
        ' slope error SIGB sets the search step.
        ReDim X2(NDATA)
        ReDim Y2(NDATA)
        Dim B1, B2, BB, CHISQ, DEL, F, F1, F2, J, SIGB As Double
        Dim SX As Double = 0
        Dim SXX, SXY As Double
        Dim SY As Double = 0
        SXY = 0
        SXX = 0

        For J = 1 To NDATA
            X2(J) = XD(J)
            Y2(J) = YD(J)
            SX = SX + XD(J)
            SY = SY + YD(J)
            SXY = SXY + XD(J) * YD(J)
            SXX = SXX + XD(J) ^ 2
        Next
        NPT = NDATA
        DEL = NDATA * SXX - SX ^ 2
        AA = (SXX * SY - SX * SXY) / DEL
        BB = (NDATA * SXY - SX * SY) / DEL
        CHISQ = 0
        For J = 1 To NDATA
            CHISQ = CHISQ + (YD(J) - (AA + BB * XD(J))) ^ 2
        Next
        SIGB = Math.Sqrt(CHISQ / DEL)
        B1 = BB
        F1 = ROFUNC(B1)
        ' Steps 3 SIGB in the direction of ROFUNC's sign, then keeps extending until the sign
        ' changes, bracketing the slope where ROFUNC crosses zero.
        B2 = BB + Math.Abs(3 * SIGB) * Math.Sign(F1)
        F2 = ROFUNC(B2)
        Do While F1 * F2 > 0
            BB = 2 * B2 - B1
            B1 = B2
            F1 = F2
            B2 = BB
            F2 = ROFUNC(B2)
        Loop
        ' Bisects the bracket until it is narrower than 1 percent of SIGB, or until the midpoint
        ' can no longer move in floating point.
        SIGB = 0.01 * SIGB
        Do While Math.Abs(B2 - B1) > SIGB
            BB = 0.5 * (B1 + B2)
            If BB = B1 Or BB = B2 Then Exit Do
            F = ROFUNC(BB)
            If F * F1 >= 0 Then
                F1 = F
                B1 = BB
            Else
                F2 = F
                B2 = BB
            End If
        Loop
        ' A takes AA as last set inside ROFUNC, and ABDEVD is the mean absolute deviation from
        ' that same call.
        A = AA
        B = BB
        ABDEVD = ABDEV / NDATA

    End Sub

    Public Function ROFUNC(ByVal B As Object) As Object

        ' For slope B, AA becomes the median of y - B x and ABDEV the total absolute residual. The
        ' return value, the sum of x times the sign of each residual, is zero at the best slope.
        ReDim ARR(NPT)
        Dim D As Double
        Dim J As Integer
        Dim N1 As Integer = NPT + 1
        Dim NMH As Integer
        ' Median indexes: 5 points give 3 and 3, while 4 points give 2 and 3, which are then
        ' averaged.
        Dim NML As Integer = Int(N1 / 2)
        NMH = N1 - NML
        Dim SUM As Double

        For J = 1 To NPT
            ARR(J) = Y2(J) - B * X2(J)
        Next
        Sort(NPT, ARR)
        AA = 0.5 * (ARR(NML) + ARR(NMH))
        SUM = 0
        ABDEV = 0
        For J = 1 To NPT
            D = Y2(J) - (B * X2(J) + AA)
            ABDEV = ABDEV + Math.Abs(D)
            SUM = SUM + X2(J) * Math.Sign(D)
        Next
        Return SUM

    End Function

    Public Sub Sort(ByRef N As Integer, ByRef RA() As Double)

        Dim I, IR, J As Integer
        ' Heapsort, ascending and in place over RA(1) to RA(N). First L counts down while the heap
        ' is built, then IR counts down as the largest remaining value moves to the end.
        Dim L As Integer = Int(N / 2) + 1
        Dim RRA As Double
        IR = N

        Do
            If L > 1 Then
                L = L - 1
                RRA = RA(L)
            Else
                RRA = RA(IR)
                RA(IR) = RA(1)
                IR = IR - 1
                If IR = 1 Then
                    RA(1) = RRA
                    Exit Do
                End If
            End If
            I = L
            J = L + L
            Do While J <= IR
                If J < IR Then
                    If RA(J) < RA(J + 1) Then J = J + 1
                End If
                If RRA < RA(J) Then
                    RA(I) = RA(J)
                    I = J
                    J = J + J
                Else
                    J = IR + 1
                End If
            Loop
            RA(I) = RRA
        Loop

    End Sub

    Public Sub GaussJordan(ByRef A(,) As Double, ByRef N As Integer, ByRef B() As Double, ByRef Bad As Boolean)

        Dim ICOL, IROW As Integer
        Dim BIG, DUM As Double
        Dim i As Integer
        ' Each pass takes the largest absolute entry among unused rows and columns, swaps it onto
        ' the diagonal, scales its row and clears its column in every other row, applying the same
        ' steps to B. B ends as the solution and A as the inverse; diagonal 2 and 4 with B = 2, 8
        ' gives B = 1, 2.
        Dim INDXC(N), INDXR(N), IPIV(N) As Integer
        Dim j, k, L, LL As Integer
        Dim PIVINV As Double

        Bad = False
        On Error GoTo ErrHandler

        For i = 1 To N
            BIG = 0
            For j = 1 To N
                If IPIV(j) <> 1 Then
                    For k = 1 To N
                        If IPIV(k) = 0 Then
                            If Math.Abs(A(j, k)) >= BIG Then
                                BIG = Math.Abs(A(j, k))
                                IROW = j
                                ICOL = k
                            End If
                        End If
                    Next
                End If
            Next
            IPIV(ICOL) = IPIV(ICOL) + 1
            If IROW <> ICOL Then
                For L = 1 To N
                    DUM = A(IROW, L)
                    A(IROW, L) = A(ICOL, L)
                    A(ICOL, L) = DUM
                Next
                DUM = B(IROW)
                B(IROW) = B(ICOL)
                B(ICOL) = DUM
            End If
            INDXR(i) = IROW
            INDXC(i) = ICOL
            ' A zero pivot means the matrix is singular; Bad is set, and A and B are left part-way
            ' transformed.
            If A(ICOL, ICOL) = 0 Then
                Bad = True
                Exit Sub
            End If
            PIVINV = 1 / A(ICOL, ICOL)
            A(ICOL, ICOL) = 1
            For L = 1 To N
                A(ICOL, L) = A(ICOL, L) * PIVINV
            Next
            B(ICOL) = B(ICOL) * PIVINV
            For LL = 1 To N
                If LL <> ICOL Then
                    DUM = A(LL, ICOL)
                    A(LL, ICOL) = 0
                    For L = 1 To N
                        A(LL, L) = A(LL, L) - A(ICOL, L) * DUM
                    Next
                    B(LL) = B(LL) - B(ICOL) * DUM
                End If
            Next
        Next

        ' Column swaps are undone in reverse order so that the inverse in A matches the original
        ' variable order; B needs no reordering.
        For L = N To 1 Step -1
            If INDXR(L) <> INDXC(L) Then
                For k = 1 To N
                    DUM = A(k, INDXR(L))
                    A(k, INDXR(L)) = A(k, INDXC(L))
                    A(k, INDXC(L)) = DUM
                Next
            End If
        Next
        Exit Sub

ErrHandler:
        ' Any runtime error in the routine also just sets Bad, leaving partial results in A and B.
        Bad = True
        On Error GoTo 0

    End Sub

#End Region

#End Region

End Module
