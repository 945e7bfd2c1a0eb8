' Holds shared state and a calculation library: display, report and chart style settings, license
' and version strings, unit-conversion constants, and routines for reservoir fluid properties. The
' oil routines (PbCalc, GORCalc, BoCalc, CoCalc, MuodCalc, MuoCalc) take a correlation name and
' pick a formula by exact, case-sensitive string comparison. A name that matches no branch leaves
' the result at its default value. GORCalc inverts PbCalc, either in closed form or by bisection
' that calls PbCalc repeatedly. BoCalc calls CoCalc, and MuoCalc calls MuodCalc, to carry
' bubble-point values up to higher reservoir pressures. Gas properties chain from PseudoPc1 and
' PseudoTc1 through PseudoPr and PseudoTr into Zfactor, whose result feeds GasViscosity and Bg;
' temperatures arrive in degrees Fahrenheit and have 460 added wherever an absolute temperature
' enters a formula.
Imports System.Math
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.Xml
Imports C1.C1Excel
Imports C1.Win.C1Ribbon
Imports System.Windows.Forms.DataVisualization.Charting

Module SharedModule
    ''' <summary>
    ''' License text slots, in the same order as the five ByRef outputs of LicenseXMLNodeValues;
    ''' nothing in this module assigns them.
    ''' </summary>
    Public LICENSEDTO, COMPANY, PRODUCTID, VERSIONID, LICENSEID As String
    Public VERSIONNumber As Double = 1.5
    ''' <summary>
    ''' Evaluated once when the module is first initialised, so the closing year is the year at that
    ''' moment and stays fixed while the program runs.
    ''' </summary>
    Public CopyRightString As String = "Copyright © 2005-" & Format(Now, "yyyy") & " Northwind Reservoir Software Inc.  All rights reserved."
    ''' <summary>
    ''' Display, report-font and chart-style settings used module-wide; this module only declares
    ''' them, so every value they hold is assigned by callers.
    ''' </summary>
    Public DisplayTheme As Integer
    Public myVisualStyle As String
    Public ReportFontSize As Single
    Public ReportFont As String
    Public AxisFontSize As Single
    Public AxisFont As String
    Public SelectResultBoxColor As System.Drawing.Color
    Public ChartBackColor As System.Drawing.Color
    Public ChartBackGradientEndColor As System.Drawing.Color
    Public ChartBackGradientType As System.Windows.Forms.DataVisualization.Charting.GradientStyle

    Public ChartTitlesColor As System.Drawing.Color

    Public ChartAxisXLineColor As System.Drawing.Color
    Public ChartAxisXMajorGridLineColor As System.Drawing.Color
    Public ChartAxisXLineStyle As System.Windows.Forms.DataVisualization.Charting.ChartDashStyle
    Public ChartAxisXMajorGridLineStyle As System.Windows.Forms.DataVisualization.Charting.ChartDashStyle
    Public ChartAxisXLineWidth As Integer
    Public ChartAxisXMajorGridLineWidth As Integer
    Public ChartAxisYLineColor As System.Drawing.Color
    Public ChartAxisYMajorGridLineColor As System.Drawing.Color
    Public ChartAxisYLineStyle As System.Windows.Forms.DataVisualization.Charting.ChartDashStyle
    Public ChartAxisYMajorGridLineStyle As System.Windows.Forms.DataVisualization.Charting.ChartDashStyle
    Public ChartAxisYLineWidth As Integer
    Public ChartAxisYMajorGridLineWidth As Integer

    Public ChartBorderColor As System.Drawing.Color
    Public ChartBorderStyle As System.Windows.Forms.DataVisualization.Charting.ChartDashStyle
    Public ChartBorderWidth As Integer
    Public ChartShadowOffset As Integer

    Public ChartChartBackColor As System.Drawing.Color
    Public ChartChartBackGradientEndColor As System.Drawing.Color
    Public ChartLabelColor As System.Drawing.Color
    Public ChartAxisLabelColor As System.Drawing.Color
    Public ChartChartBackGradientType As System.Windows.Forms.DataVisualization.Charting.ChartDashStyle
    Public Transparent As Boolean
    Public AppUnits As String

    ''' <summary>
    ''' Result slots for calculated fluid properties; none of the routines here writes them.
    ''' </summary>
    Public Pb_Calculated As Double
    Public Boi_Calculated As Double
    Public Bob_Calculated As Double
    Public Uo_Calculated As Double
    ''' <summary>
    ''' Of these shared inputs, only OilGravity is written in this module, by PbCalc and GORCalc.
    ''' Each call overwrites it with 141.5 / (APIGravity + 131.5) for the gravity passed in. BoCalc
    ''' and CoCalc declare their own local OilGravity and leave the field alone.
    ''' </summary>
    Public ResPa, ResPi, ResTi, APIGravity, OilGravity, GasGravity, GOR, CO2, H2S As Double

    ''' <summary>
    ''' The invariant culture always uses "." as the decimal separator, while the current culture
    ''' follows the user's regional settings, so the same text can parse differently under each.
    ''' </summary>
    Public invC As CultureInfo = CultureInfo.InvariantCulture
    Public curC As CultureInfo = CultureInfo.CurrentCulture
    ''' <summary>
    ''' Accepts surrounding whitespace, a sign at either end, a decimal point, group separators and
    ''' an exponent, but no currency symbol, parentheses or hex. For example, " 1,234.5e2- " parses
    ''' under invC as -123450.
    ''' </summary>
    Public styles As NumberStyles = NumberStyles.AllowLeadingWhite Or NumberStyles.AllowTrailingWhite Or _
      NumberStyles.AllowLeadingSign Or NumberStyles.AllowTrailingSign Or _
      NumberStyles.AllowDecimalPoint Or NumberStyles.AllowThousands Or _
      NumberStyles.AllowExponent
    ''' <summary>
    ''' The same styles under the name the linked forms (frmRF, frmBackCalcDecline) parse with.
    ''' </summary>
    Public AllNumberStyles As NumberStyles = styles

    ''' <summary>
    ''' feettometre is exact and metretofeet is its reciprocal (1 / 0.3048 = 3.28083989...), so a
    ''' round trip returns the start value to within Double rounding; bartopsi is likewise the
    ''' reciprocal of psitobar.
    ''' </summary>
    Public Const feettometre As Double = 0.3048
    Public Const metretofeet As Double = 3.280839895013123

    Public Const psitobar As Double = 0.06894747
    Public Const bartopsi As Double = 14.503795425705976

    ''' <summary>
    ''' Area and volume factors are Decimal, so products with other Decimals keep up to 28
    ''' significant digits; metre2tofeet2 is metretofeet squared (3.2808399 squared is about
    ''' 10.76391).
    ''' </summary>
    Public Const metre2tofeet2 As Decimal = 10.7639104167097D
    Public Const feet2tometre2 As Decimal = 0.0929030400000001925426652365D

    Public Const acrestofeet2 As Decimal = 43560

    ''' <summary>
    ''' 43560 square feet per acre times 640 acres gives 27,878,400 square feet, folded at compile
    ''' time.
    ''' </summary>
    Public Const miles2tofeet2 As Decimal = 43560 * 640

    ''' <summary>
    ''' Each to/from pair multiplies to about 1, for example 6.28981 x 0.158987, and bbltofeet3 x
    ''' feet3tobbl = 5.61458 x 0.178108.
    ''' </summary>
    Public Const metre3tobbl As Decimal = 6.2898104115282D
    Public Const bbltometre3 As Decimal = 0.1589873040000001529501109027D


    Public Const metre3tofeet3 As Decimal = 35.3146667214886D
    Public Const feet3tometre3 As Decimal = 0.028316846591999992182374157D

    Public Const bbltofeet3 As Decimal = 5.6145836537079967821165915436D
    Public Const feet3tobbl As Decimal = 0.178107596516008378510509979D


    ''' <summary>
    ''' lbstokg equals 1 / 2.205, the exact reciprocal of kgtolbs, so converting pounds to kilograms
    ''' and back returns the starting value.
    ''' </summary>
    Public Const lbstokg As Decimal = 0.453514739229025D
    Public Const kgtolbs As Decimal = 2.205

    Public c(6, 0) As String

    Public SeriesFont As String
    Public SeriesFontSize As Single
    Public xx As Long, yy As Long

    ''' <summary>
    ''' Opens the path for sequential input on file number 1 and closes it again. Any error during
    ''' the open jumps to NoSuchFile and returns False, so the result reports whether the file could
    ''' be opened for reading, not merely whether it exists. The ByRef argument is never modified.
    ''' </summary>
    Function FileExists(ByRef FullFileName As String) As Boolean
        On Error GoTo NoSuchFile
        FileOpen(1, FullFileName, OpenMode.Input)
        FileClose(1)
        Return True
NoSuchFile:
        Return False
    End Function
    ''' <summary>
    ''' Streams the XML once. For each start element named exactly LicensedTO, Company, ProductID,
    ''' Version or LicenseID, it steps one node further and copies that node's Value into the
    ''' matching ByRef argument. An output whose element never appears keeps the caller's value. If
    ''' an element repeats, the last occurrence wins. Names are compared case-sensitively, including
    ''' any prefix.
    ''' </summary>
    Public Sub LicenseXMLNodeValues(ByVal filename As String, ByRef LicensedTOValue As String, ByRef CompanyValue As String, ByRef ProductIDValue As String, ByRef VersionValue As String, ByRef LicenseIDValue As String)
        Dim reader = New XmlTextReader(filename)
        reader.WhitespaceHandling = WhitespaceHandling.None
        ' With no resolver, external DTDs and entities that the file refers to are not fetched.
        reader.XmlResolver = Nothing

        Do While reader.Read()
            If (reader.Name.Equals("LicensedTO") AndAlso reader.IsStartElement) Then
                ' This Read moves from the start tag to its first child. Because whitespace-only
                ' nodes are suppressed above, that child is the first non-whitespace node,
                ' normally the element's text.
                reader.Read()
                LicensedTOValue = reader.Value
            ElseIf (reader.Name.Equals("Company") AndAlso reader.IsStartElement) Then
                reader.Read()
                CompanyValue = reader.Value
            ElseIf (reader.Name.Equals("ProductID") AndAlso reader.IsStartElement) Then
                reader.Read()
                ProductIDValue = reader.Value
            ElseIf (reader.Name.Equals("Version") AndAlso reader.IsStartElement) Then
                reader.Read()
                VersionValue = reader.Value

            ElseIf (reader.Name.Equals("LicenseID") AndAlso reader.IsStartElement) Then
                reader.Read()
                LicenseIDValue = reader.Value
            End If

        Loop

        reader.close()

    End Sub
    ''' <summary>
    ''' Inverts the normal CDF. It takes the smaller tail probability x, forms w = sqrt(ln(1 /
    ''' x^2)), subtracts a ratio of a quadratic to a cubic in w, fixes the sign by tail, and then
    ''' scales by Sigma and shifts by Mu. For example, Probability 0.9 gives x = 0.1 and w = 2.146,
    ''' the ratio 4.2861 / 4.9593 = 0.8642, and the result Mu + 1.2818 * Sigma.
    ''' </summary>
    Public Function NormInv(ByVal Probability As Double, ByVal Mu As Double, ByVal Sigma As Double) As Double
        'This function was constructed based on the approximation outlined at
        'http://en.wikipedia.org/wiki/Normal_distribution Accessed on July 1, 2011.

        Dim p As Double = Probability
        Dim w As Double
        Dim x As Double

        If p = 0.5 Then
            NormInv = Mu
        Else

            'For Probability > 50 or < 50 Go on
            p = 1 - p
            If (p > 0 And p < 0.5) Then
                x = p
            ElseIf p = 1 Then
                x = 9.999999994736442E-08
            Else
                x = 1 - p
            End If

            'All variables below for setting the initial values for determining w.
            Dim a, b, c, d, e, f, g As Double

            w = Sqrt(Log(1 / (x * x)))

            a = 2.515517
            b = 0.802853
            c = 0.010328
            d = 1.432788
            e = 0.189269
            f = 0.001308

            x = w - (a + b * w + c * (w * w)) / (1 + d * w + e * (w * w) + f * w ^ 3)

            ' p above 0.5 means Probability was below 0.5, so the standard deviate goes negative.
            ' For example, Probability 0.1 gives Mu - 1.2818 * Sigma.
            If p > 0.5 Then
                x = -1 * x
            End If

            NormInv = x * Sigma + Mu
        End If
        Return NormInv
    End Function
    ''' <summary>
    ''' 100 C gives 100 * 1.8 + 32 = 212 F, and DegFtoDegC maps it back with (212 - 32) / 1.8 = 100.
    ''' </summary>
    Public Function DegCtoDegF(ByVal DegC As Double) As Double
        DegCtoDegF = DegC * 1.8 + 32
        Return DegCtoDegF
    End Function
    Public Function DegFtoDegC(ByVal DegF As Double) As Double
        DegFtoDegC = (DegF - 32) / 1.8
        Return DegFtoDegC
    End Function


    ''' <summary>
    ''' CanFocus is false for controls that are hidden, disabled or have no window handle, so Focus
    ''' is only attempted when it can succeed.
    ''' </summary>
    Public Sub ControlSetFocus(ByVal control As Control)
        If control.CanFocus Then control.Focus()
    End Sub
    ''' <summary>
    ''' Walks the whole control tree depth first. It sets FlatStyle.System on each control whose
    ''' immediate base type is ButtonBase. A class derived from Button, or from another ButtonBase
    ''' subclass, has a different BaseType and is left unchanged. Every child is recursed into; a
    ''' child with no children simply runs its loop zero times.
    ''' </summary>
    Sub RecursivelyFormatForWinXP(ByVal control As Control)
        'Turns the "Flatstyle" property to ("System") for all buttons on the form.
        'This property must be set or all buttons under Windows XP will be drawn
        'with the old Windows 95 library resulting in huge black or highlighted
        'areas on the screen.

        For i As Integer = 0 To control.Controls.Count - 1
            'Buttons
            If control.Controls(i).GetType.BaseType Is GetType(ButtonBase) Then
                DirectCast(control.Controls(i), ButtonBase).FlatStyle = FlatStyle.System
            End If
            'Recursive Loop - Check for controls that have children.
            If control.Controls.Count > 0 Then RecursivelyFormatForWinXP(control.Controls(i))

        Next
    End Sub
    ''' <summary>
    ''' Reads DATAQ(1) through DATAQ(N) and never index 0, so the array needs at least N + 1
    ''' elements. Only positive entries count as samples. The mean divides the sum of all entries by
    ''' the positive count. The variance sums squared deviations of positive entries only and
    ''' divides by that count minus one. For example, entries {2, 0, 4} give AVE = 6 / 2 = 3 and VAR
    ''' = (1 + 0 + 1) / 1 = 2.
    ''' </summary>
    Public Sub AVEVAR(ByVal DATAQ() As Double, ByVal N As Integer, ByRef AVE As Double, ByRef VAR As Double)
        Dim I As Integer
        Dim AN As Integer
        Dim DIFF As Double
        AVE = 0.0#
        VAR = 0.0#
        AN = 0
        For I = 1 To N
            AVE = AVE + DATAQ(I)
            If DATAQ(I) > 0 Then AN = AN + 1
        Next I
        ' With no positive entries the mean is set to 0 instead of dividing by zero.
        If AN > 0 Then AVE = AVE / AN Else AVE = 0.0#
        For I = 1 To N
            ' Non-positive entries contribute a zero deviation, so they do not add to the
            ' variance.
            If DATAQ(I) > 0 Then DIFF = DATAQ(I) - AVE Else DIFF = 0.0#
            VAR = VAR + DIFF * DIFF
        Next I
        VAR = VAR / (AN - 1)
    End Sub

    ''' <summary>
    ''' Turns salinity into Rhow by scaling RhowCalc's density by 1 / 62.43 and by the raw Salinity.
    ''' RhowCalc divides its own copy by 10000, but this routine does not. The result is the
    ''' reciprocal of a linear expression in ResP, Rhow and ResT. With no declared return type, the
    ''' function returns Object.
    ''' </summary>
    Public Function CwCalc(ByVal ResP As Double, ByVal ResT As Double, ByVal Salinity As Double)
        Dim Rhow As Double
        Rhow = RhowCalc(Salinity) / 62.43 * Salinity

        CwCalc = 1 / (7.033 * ResP + 0.5415 * Rhow - 537 * ResT + 403300)

        Return CwCalc
    End Function

    ''' <summary>
    ''' Evaluates x1 + x2 * ResP + xw * ResP^2, where each coefficient is a polynomial in ResT. It
    ''' then multiplies by the salinity factor 10^(-0.0840655 * S * ResT^-0.285854).
    ''' </summary>
    Public Function GWRCalc(ByVal ResP As Double, ByVal ResT As Double, ByVal Salinity As Double)
        Dim x1 As Double
        Dim x2 As Double
        Dim xw As Double
        ' Salinity is rescaled here, so 30000 enters the formula as 3; zero salinity makes the
        ' final factor 10^0 = 1.
        Salinity = Salinity / 10000

        x1 = 8.15839 - 0.0612265 * ResT + 0.000191663 * ResT ^ 2 - 0.000000216540 * ResT ^ 3
        x2 = 0.0101021 - 0.0000744241 * ResT + 3.05553 * 10 ^ -7 * ResT ^ 2 - 2.94883 * 10 ^ -10 * ResT ^ 3
        xw = -1 * 10 ^ -7 * (9.02505 - 0.130237 * ResT + 0.000853425 * ResT ^ 2 - 0.00000234122 * ResT ^ 3 + 2.37049 * 10 ^ -9 * ResT ^ 4)
        GWRCalc = (x1 + x2 * ResP + xw * ResP ^ 2) * 10 ^ (-0.0840655 * Salinity * ResT ^ -0.285854)
        Return GWRCalc
    End Function
    ''' <summary>
    ''' Multiplies a temperature term (1 + RegA) by a pressure term (1 + RegB) that includes
    ''' pressure-temperature cross terms. RegA and RegB are declared Object, so their arithmetic is
    ''' late-bound.
    ''' </summary>
    Public Function BwCalc(ByVal ResP As Double, ByVal ResT As Double, ByVal Salinity As Double) As Double
        Dim RegA, RegB As Object
        RegA = -0.010001 + 0.000133391 * ResT + 5.50654 * 10 ^ -7 * ResT ^ 2
        RegB = -1.95301 * 10 ^ -9 * ResP * ResT - 1.72834 * 10 ^ -13 * ResP ^ 2 * ResT - 3.58922 * 10 ^ -7 * ResP - 2.25341 * 10 ^ -10 * ResP ^ 2

        BwCalc = (1 + RegB) * (1 + RegA)
        Return BwCalc
    End Function
    ''' <summary>
    ''' A and B are polynomials in salinity / 10000. The low-pressure viscosity is A * ResT^-B,
    ''' which is then multiplied by a pressure factor quadratic in ResP. At ResP = 0 that factor is
    ''' 0.9994.
    ''' </summary>
    Public Function MuwCalc(ByVal ResP As Double, ByVal ResT As Double, ByVal Salinity As Double) As Object
        Dim A, B As Double
        Salinity = Salinity / 10000

        A = 109.574 - 8.40564 * Salinity + 0.313314 * Salinity ^ 2 + 0.00872213 * Salinity ^ 3
        B = 1.12166 - 0.0263951 * Salinity + 0.000679461 * Salinity ^ 2 + 0.0000547119 * Salinity ^ 3 - 0.00000155586 * Salinity ^ 4
        MuwCalc = A * ResT ^ -B

        MuwCalc = MuwCalc * (0.9994 + 0.000040295 * ResP + 0.0000000031062 * ResP ^ 2)

        Return MuwCalc
    End Function

    ''' <summary>
    ''' Quadratic in salinity / 10000: salinity 0 gives 62.368, and 100000 gives 62.368 + 4.38603 +
    ''' 0.16007 = 66.914.
    ''' </summary>
    Public Function RhowCalc(ByVal Salinity As Double) As Double

        Salinity = Salinity / 10000
        RhowCalc = 62.368 + 0.438603 * Salinity + 0.00160074 * Salinity ^ 2
        Return RhowCalc
    End Function

    ''' <summary>
    ''' Parameters are untyped, so the arithmetic is late-bound. The value is 0.98372 * (So / (1 -
    ''' Swc))^4 * ((So - Sor) / (1 - Swc - Sor))^2, which is zero when So equals Sor.
    ''' </summary>
    Public Function kro(ByVal Swc, ByVal Sor, ByVal So)
        kro = 0.98372 * (So / (1 - Swc)) ^ 4 * ((So - Sor) / (1 - Swc - Sor)) ^ 2
        Return kro
    End Function

    ''' <summary>
    ''' Both terms are proportional to krgep and to Sg - Sgc, so Sg equal to Sgc gives zero.
    ''' </summary>
    Public Function krg(ByVal Swc, ByVal Sor, ByVal Sgc, ByVal krgep, ByVal Sg)
        krg = 1.1072 * ((Sg - Sgc) / (1 - Swc)) ^ 2 * krgep + 2.7794 * ((Sor * (Sg - Sgc)) / (1 - Swc)) * krgep
        Return krg
    End Function


    ''' <summary>
    ''' Bubble-point pressure from API gravity, gas gravity, temperature and GOR, chosen by
    ''' correlation name. As a side effect it overwrites the module-level OilGravity. GasGravity is
    ''' Decimal, so most branches wrap it in CDbl before mixing it with Double powers. For Standing,
    ''' Lasater, Al-Marhoun, McCain, Dokla-Osman, Farshad, DeGhetto, Kartoatmodjo-Schmidt and
    ''' Petrosky, GORCalc carries an algebraic inverse. Any other correlation is inverted there by
    ''' bisection over this function.
    ''' </summary>
    Public Function PbCalc(ByVal APIGravity As Double, ByVal GasGravity As Decimal, ByVal ResT As Double, ByVal GOR As Double, ByVal Correlation As String) 'best of study
        Dim KholdB, W, XgW, A As Double
        Dim A0 As Decimal
        Dim A1 As Decimal
        Dim A2 As Decimal
        Dim CPoint As Object
        Dim Rs As Double
        Dim Rsb As Double
        Dim Pbub As Decimal

        Dim AC, AB, xrs, ugr As Double
        Dim C(11) As Decimal

        Dim Ap As Double

        ' Specific gravity from API; for example, API 35 gives 141.5 / 166.5 = 0.8498.
        OilGravity = 141.5 / (APIGravity + 131.5)

        If Correlation = "Standing" Then
            PbCalc = 18 * (GOR / CDbl(GasGravity)) ^ 0.83 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity)
        ElseIf Correlation = "Lasater" Then
            ' The two molecular-weight formulas meet near API 40. There 630 - 10 * 40 = 230, and
            ' 73110 * 40^-1.562 is about 229.9, so the switch causes almost no jump.
            If APIGravity > 40 Then
                KholdB = 73110 * APIGravity ^ -1.562
            Else
                KholdB = 630 - 10 * APIGravity
            End If
            ' W is the gas mole fraction: moles of gas, GOR / 379.3, over that plus the oil moles
            ' 350 * OilGravity / KholdB. The curve used for Pb switches at W = 0.6.
            W = (GOR / 379.3) / ((GOR / 379.3) + 350 * OilGravity / KholdB)

            If W > 0.6 Then
                PbCalc = (8.26 * W ^ 3.56 + 1.95) * (ResT + 460) / CDbl(GasGravity)
            Else
                PbCalc = (0.679 * EXP(2.786 * W) - 0.323) * (ResT + 460) / CDbl(GasGravity)
            End If

        ElseIf Correlation = "Vasquez-Beggs" Then
            ' The coefficient set switches at API 30; exactly 30 uses the heavier-oil set. GORCalc
            ' uses the same switch.
            If APIGravity > 30 Then
                A0 = 0.0178
                A1 = 1.1870
                A2 = 23.931
            Else
                A0 = 0.0362
                A1 = 1.0937
                A2 = 25.724
            End If
            PbCalc = (GOR / (A0 * GasGravity * EXP((A2 * APIGravity) / (ResT + 460)))) ^ (1 / A1)
        ElseIf Correlation = "Glaso" Then
            '140
            CPoint = (GOR / CDbl(GasGravity)) ^ 0.816 * ResT ^ 0.172 / APIGravity ^ 0.989
            ' A quadratic in log10 of the correlating group CPoint, raised back to a power of ten.
            PbCalc = 10 ^ (1.7669 + 1.7447 * Log10(CPoint) - 0.30218 * (Log10(CPoint)) ^ 2)

        ElseIf Correlation = "Al-Marhoun" Then
            PbCalc = (5.38088 * 10 ^ -3) * GOR ^ 0.715082 * CDbl(GasGravity) ^ -1.87784 * OilGravity ^ 3.1437 * (ResT + 460) ^ 1.32657
        ElseIf Correlation = "McCain" Then
            Rs = (GOR / CDbl(GasGravity)) ^ 0.83 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity)
            ' Rs here holds the Standing-type group without its factor of 18. The bubble point is
            ' then 18.2 * (Rs - 1.4), which GORCalc inverts with Pbub / 18.2 + 1.4.
            PbCalc = 18.2 * (Rs - 1.4)

        ElseIf Correlation = "Dokla-Osman" Then
            PbCalc = (8363.86 * CDbl(GasGravity) ^ -1.01049 * OilGravity ^ 0.107991 *
             (ResT + 460) ^ -0.952584 * GOR ^ 0.724047)

        ElseIf Correlation = "Farshad" Then
            PbCalc = 64.14 * (GOR ^ 0.6343 * CDbl(GasGravity) ^ -1.15036 * 10 ^ (0.000335 * ResT - 0.00797 * APIGravity) - 7.2818)

        ElseIf Correlation = "DeGhetto" Then
            If APIGravity <= 10 Then
                ' API bands are at most 10, at most 22.3, at most 31.1, and above. Each exponent
                ' is the reciprocal of the one GORCalc uses for the same band, for example 1 /
                ' 1.1128 = 0.898634 here and 1 / 1.2057 = 0.829394 in the next band.
                PbCalc = (10.7025 * (GOR / CDbl(GasGravity)) ^ 0.8986340762041697 / 10 ^ (0.0169 * APIGravity - 0.00156 * ResT))
            ElseIf APIGravity <= 22.3 Then
                PbCalc = ((56.434 * GOR / (CDbl(GasGravity) * 10 ^ (10.9267 * APIGravity / (ResT + 460)))) ^ 0.829393713195654)
            ElseIf APIGravity <= 31.1 Then
                PbCalc = ((GOR / (0.10084 * CDbl(GasGravity) ^ 0.2556 * 10 ^ (7.4576 * APIGravity / (ResT + 460)))) ^ (1.0133765707336846))
            Else
                PbCalc = ((GOR / (0.01347 * CDbl(GasGravity) ^ 0.3873 * 10 ^ (12.753 * APIGravity / (ResT + 460)))) ^ (0.8536064874093043))
            End If

        ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
            If APIGravity <= 30 Then
                '195
                PbCalc = ((GOR / (0.05958 * CDbl(GasGravity) ^ 0.7972 * 10 ^ (13.1405 * APIGravity / (ResT + 460)))) ^ (0.9986019572598361))
            Else
                PbCalc = ((GOR / (0.0315 * CDbl(GasGravity) ^ 0.7587 * 10 ^ (11.2895 * APIGravity / (ResT + 460)))) ^ (0.9143275121148396))
            End If
        ElseIf Correlation = "Almehaideb" Then
            AC = 1.122018 + 0.00000141 * ((GOR * ResT) / OilGravity ^ 2)
            PbCalc = -620.592 + 6.23087 * (GOR * OilGravity / (CDbl(GasGravity) * AC ^ 1.38559)) + 2.89868 * ResT
        ElseIf Correlation = "Hanafy-Macary" Then
            AB = Exp(0.00077 * ResT - 0.0097 * APIGravity - 0.4003 * GasGravity)
            PbCalc = 204.257 * AB * (GOR ^ 0.51 - 4.7927)

        ElseIf Correlation = "Petrosky" Then
            ugr = (4.5610000000000005E-05) * (ResT ^ 1.3911) - (0.0007916) * (APIGravity ^ 1.541)
            PbCalc = 112.727 * (GOR ^ 0.5774 / CDbl(GasGravity) ^ 0.8439 * 10 ^ ugr - 12.34)

        ElseIf Correlation = "Al-Shammasi" Then
            PbCalc = OilGravity ^ 5.527215 * EXP(-1.841408 * (OilGravity * CDbl(GasGravity))) * (GOR * (460 + ResT) *
                CDbl(GasGravity)) ^ 0.783716

        ElseIf Correlation = "Dindoruk-Christman" Then
            C(1) = 0.000000000142828
            C(2) = 2.844591797
            C(3) = -0.000674896
            C(4) = 1.225226436
            C(5) = 0.033383304
            C(6) = -0.272945957
            C(7) = -0.084226069
            C(8) = 1.869979257
            C(9) = 1.221486524
            C(10) = 1.370508349
            C(11) = 0.011688308
            ' C(0) is never set. xrs combines temperature and API power terms over the square of a
            ' GOR and gas-gravity term. The bubble point is C(8) * (GOR^C(9) / GasGravity^C(10) *
            ' 10^xrs + C(11)).
            xrs = (C(1) * ResT ^ C(2) + C(3) * APIGravity ^ C(4)) / (C(5) + 2 * GOR ^ C(6) / CDbl(GasGravity) ^ (C(7))) ^ 2

            PbCalc = C(8) * (GOR ^ C(9) / CDbl(GasGravity) ^ C(10) * 10 ^ xrs + C(11))

        End If
        Return PbCalc
    End Function
    ''' <summary>
    ''' Finds the GOR for which the named correlation's bubble point equals Pbub, and overwrites the
    ''' module-level OilGravity. Most branches rearrange the PbCalc formula algebraically. Glaso,
    ''' Almehaideb, Hanafy-Macary, Al-Shammasi and Dindoruk-Christman instead bisect on Rs, calling
    ''' PbCalc with the same name on each step. An unrecognised name returns Nothing.
    ''' </summary>
    Public Function GORCalc(ByVal APIGravity As Double, ByVal GasGravity As Decimal, ByVal ResT As Double, ByVal Pbub As Double, ByVal Correlation As String) 'best of study
        Dim Rs, Rs1, Rs2, Pbc, KholdB, W, XgW, Pbub1, Pbub2 As Double
        Dim A0 As Decimal
        Dim A1 As Decimal
        Dim A2 As Decimal
        Dim CPoint As Object
        Dim x As Integer
        Dim curve1, curve2, curve3 As Double
        Dim x1 As Decimal
        Dim x2 As Decimal
        Dim x3 As Decimal
        Dim Petrosky, Elsharkawy, xGG, Rsb As Double

        OilGravity = 141.5 / (APIGravity + 131.5)

        If Correlation = "Standing" Then
            ' 1.2048192771084338 is 1 / 0.83, which undoes the 0.83 power in PbCalc's Standing
            ' formula before multiplying the gas gravity back in.
            GORCalc = CDbl(GasGravity) * (Pbub / (18 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity))) ^ 1.2048192771084338
        ElseIf Correlation = "Lasater" Then
            If APIGravity > 40 Then
                KholdB = 73110 * APIGravity ^ -1.562
            Else
                KholdB = 630 - 10 * APIGravity
            End If
            ' The gas mole fraction comes from the group Pbub * GasGravity / (ResT + 460), with a
            ' logarithmic curve below 3.29 and a power curve at or above it.
            If Pbub * CDbl(GasGravity) / (ResT + 460) < 3.29 Then
                XgW = 0.359 * Log(1.473 * (Pbub) * CDbl(GasGravity) / (ResT + 460) + 0.476)
            Else
                XgW = (0.121 * (Pbub) * CDbl(GasGravity) / (ResT + 460) - 0.236) ^ 0.281
            End If

            W = XgW

            ' 132755 = 379.3 * 350. Rearranging PbCalc's definition of W for GOR gives 379.3 * 350
            ' * OilGravity * W / (KholdB * (1 - W)).
            GORCalc = 132755 * OilGravity * W / (KholdB * (1 - W))
        ElseIf Correlation = "Vasquez-Beggs" Then
            If APIGravity > 30 Then
                A0 = 0.0178
                A1 = 1.1870
                A2 = 23.931
            Else
                A0 = 0.0362
                A1 = 1.0937
                A2 = 25.724
            End If

            GORCalc = A0 * GasGravity * Pbub ^ A1 * EXP(A2 * APIGravity / (ResT + 460))

        ElseIf Correlation = "Glaso" Then
            '140

            Pbub1 = CDbl(GasGravity) * (Pbub / (18 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity))) ^ 1.2048192771084338
            ' The Standing inverse is the first guess, and Rs1 and Rs2 bracket it at 0.1x and 10x.
            ' If the answer lies outside that bracket, the search creeps toward the nearer end and
            ' stops at the iteration limit.
            Rs = Pbub1
            Rs2 = Pbub1 * 10
            Rs1 = Pbub1 * 0.1
            x = 0
            Do
                Pbc = PbCalc(APIGravity, GasGravity, ResT, Rs, "Glaso")
                ' If the bubble point computed at Rs overshoots Pbub, Rs becomes the upper bound
                ' and the guess moves halfway down toward Rs1; otherwise it becomes the lower
                ' bound and moves halfway up. This relies on the computed bubble point rising with
                ' GOR.
                If Pbc - Pbub > 0 Then
                    Rs2 = Rs
                    Rs = (Rs + Rs1) / 2
                Else
                    Rs1 = Rs
                    Rs = (Rs + Rs2) / 2
                End If
                x = x + 1
                ' The loop ends after 2001 PbCalc calls or once the bubble point is within 0.001
                ' of Pbub. Rs is updated before the test, so the returned value is one half-step
                ' past the Rs that met the tolerance.
                If x > 2000 Then Exit Do
                If (Math.Abs(Pbc - Pbub) < 0.001) Then Exit Do
            Loop

            GORCalc = Rs
        ElseIf Correlation = "Al-Marhoun" Then
            GORCalc = (Pbub / (5.38088 * 10 ^ -3 * CDbl(GasGravity) ^ -1.87784 * OilGravity ^ 3.1437 * (ResT + 460) ^ 1.32657)) ^ 1.3984410179531859

        ElseIf Correlation = "McCain" Then

            ' Reverses PbCalc's McCain step: Pbub / 18.2 + 1.4 recovers the group, then the 1 /
            ' 0.83 power and the gas gravity undo the rest.
            Rsb = (Pbub / 18.2 + 1.4)

            GORCalc = (Rsb / 10 ^ (0.00091 * ResT - 0.0125 * APIGravity)) ^ 1.2048192771084338 * CDbl(GasGravity)

        ElseIf Correlation = "Dokla-Osman" Then
            GORCalc = ((Pbub / (8363.86 * CDbl(GasGravity) ^ -1.01049 * OilGravity ^ 0.107991 *
             (ResT + 460) ^ -0.952584)) ^ 1.3811258108934916)

        ElseIf Correlation = "Farshad" Then
            ' 1.5765410688948447 is 1 / 0.6343, which undoes PbCalc's Farshad power on GOR after
            ' moving the 7.2818 offset and the 64.14 factor back across.
            GORCalc = (((Pbub / 64.14) + 7.2818) / (CDbl(GasGravity) ^ -1.15036 * 10 ^ (0.000335 * ResT - 0.00797 * APIGravity))) ^ 1.5765410688948447

        ElseIf Correlation = "DeGhetto" Then
            If APIGravity <= 10 Then
                ' Each DeGhetto band uses the reciprocal of PbCalc's exponent, for example 1.1128
                ' = 1 / 0.898634, with the same API band limits.
                GORCalc = CDbl(GasGravity) * ((Pbub / 10.7025 * 10 ^ (0.0169 * APIGravity - 0.00156 * ResT)) ^ 1.1128)
            ElseIf APIGravity <= 22.3 Then
                GORCalc = CDbl(GasGravity) * Pbub ^ (1.2057) / 56.434 * (10 ^ (10.9267 * APIGravity / (ResT + 460)))
            ElseIf APIGravity <= 31.1 Then
                GORCalc = 0.10084 * CDbl(GasGravity) ^ 0.2556 * Pbub ^ 0.9868 * (10 ^ (7.4576 * APIGravity / (ResT + 460)))
            Else
                GORCalc = 0.01347 * CDbl(GasGravity) ^ 0.3873 * Pbub ^ 1.1715 * (10 ^ (12.753 * APIGravity / (ResT + 460)))
            End If

        ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
            If APIGravity <= 30 Then
                '195
                GORCalc = 0.05958 * CDbl(GasGravity) ^ 0.7972 * Pbub ^ 1.0014 * (10 ^ (13.1405 * APIGravity / (ResT + 460)))
            Else
                GORCalc = 0.0315 * CDbl(GasGravity) ^ 0.7587 * Pbub ^ 1.0937 * (10 ^ (11.2895 * APIGravity / (ResT + 460)))
            End If
        ElseIf Correlation = "Almehaideb" Then
            Pbub1 = CDbl(GasGravity) * (Pbub / (18 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity))) ^ 1.2048192771084338
            Rs = Pbub1
            ' Same bisection as Glaso, but the bracket is widened to 0.001x and 1000x the Standing
            ' estimate.
            Rs2 = Pbub1 * 1000
            Rs1 = Pbub1 * 0.001
            x = 0
            Do
                Pbc = PbCalc(APIGravity, GasGravity, ResT, Rs, "Almehaideb")
                If Pbc - Pbub > 0 Then
                    Rs2 = Rs
                    Rs = (Rs + Rs1) / 2
                Else
                    Rs1 = Rs
                    Rs = (Rs + Rs2) / 2
                End If
                x = x + 1
                If x > 2000 Then Exit Do
                If (Math.Abs(Pbc - Pbub) < 0.001) Then Exit Do
            Loop

            GORCalc = Rs

        ElseIf Correlation = "Hanafy-Macary" Then
            Pbub1 = CDbl(GasGravity) * (Pbub / (18 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity))) ^ 1.2048192771084338
            Rs = Pbub1
            Rs2 = Pbub1 * 1000
            Rs1 = Pbub1 * 0.001
            x = 0
            Do
                Pbc = PbCalc(APIGravity, GasGravity, ResT, Rs, "Hanafy-Macary")
                If Pbc - Pbub > 0 Then
                    Rs2 = Rs
                    Rs = (Rs + Rs1) / 2
                Else
                    Rs1 = Rs
                    Rs = (Rs + Rs2) / 2
                End If
                x = x + 1
                If x > 2000 Then Exit Do
                If (Math.Abs(Pbc - Pbub) < 0.001) Then Exit Do
            Loop

            GORCalc = Rs

        ElseIf Correlation = "Petrosky" Then
            ' xGG is the negative of PbCalc's ugr, which moves the 10^ugr factor to the other
            ' side. The final power 1.73184 is close to 1 / 0.5774 = 1.7319.
            xGG = (0.0007916) * APIGravity ^ 1.541 - (4.5610000000000005E-05) * ResT ^ 1.3911

            GORCalc = ((Pbub / 112.727 + 12.34) * CDbl(GasGravity) ^ 0.8439 * 10 ^ xGG) ^ 1.73184

        ElseIf Correlation = "Al-Shammasi" Then
            Pbub1 = CDbl(GasGravity) * (Pbub / (18 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity))) ^ 1.2048192771084338
            Rs = Pbub1
            Rs2 = Pbub1 * 1000
            Rs1 = Pbub1 * 0.001
            x = 0
            Do
                Pbc = PbCalc(APIGravity, GasGravity, ResT, Rs, "Al-Shammasi")
                If Pbc - Pbub > 0 Then
                    Rs2 = Rs
                    Rs = (Rs + Rs1) / 2
                Else
                    Rs1 = Rs
                    Rs = (Rs + Rs2) / 2
                End If
                x = x + 1
                If x > 2000 Then Exit Do
                If (Math.Abs(Pbc - Pbub) < 0.001) Then Exit Do
            Loop

            GORCalc = Rs

        ElseIf Correlation = "Dindoruk-Christman" Then
            Pbub1 = CDbl(GasGravity) * (Pbub / (18 * 10 ^ (0.00091 * ResT - 0.0125 * APIGravity))) ^ 1.2048192771084338
            Rs = Pbub1
            Rs2 = Pbub1 * 1000
            Rs1 = Pbub1 * 0.001
            x = 0
            Do
                Pbc = PbCalc(APIGravity, GasGravity, ResT, Rs, "Dindoruk-Christman")
                If Pbc - Pbub > 0 Then
                    Rs2 = Rs
                    Rs = (Rs + Rs1) / 2
                Else
                    Rs1 = Rs
                    Rs = (Rs + Rs2) / 2
                End If
                x = x + 1
                If x > 2000 Then Exit Do
                If (Math.Abs(Pbc - Pbub) < 0.001) Then Exit Do
            Loop

            GORCalc = Rs

        End If
        Return GORCalc
    End Function
    ''' <summary>
    ''' Oil formation volume factor at bubble point from GOR, by correlation. When ResP is above a
    ''' non-zero Pbub, it is multiplied by exp(co * (Pbub - ResP)), with co from CoCalc. A local
    ''' Decimal OilGravity shadows the module field, which therefore stays untouched. An
    ''' unrecognised name returns Nothing.
    ''' </summary>
    Public Function BoCalc(ByVal APIGravity As Double, ByVal GasGravity As Decimal, ByVal ResP As Double, ByVal ResT As Double, ByVal Pbub As Double, ByVal GOR As Double, ByVal Correlation As String) 'best of study
        Dim Rs, Rs1, Rs2, Pbc, KholdB, W, XgW, XcoW, A, XcoA, Rhow, XcoW1 As Double
        Dim RsB As Decimal
        Dim PbB As Decimal
        Dim GOB As Decimal


        Dim x As Integer
        Dim CPoint As Object
        Dim A1 As Decimal
        Dim A2 As Decimal
        Dim A3 As Decimal
        Dim A4 As Decimal
        'Additional parameters for vasquez-beggs correlation
        Dim curve1, curve2, curve3 As Double
        Dim X1 As Decimal
        Dim X2 As Decimal
        Dim X3 As Decimal
        Dim GasOilContact As Boolean

        Dim Pbub1 As Double
        Dim Ap As Double
        Dim PbCalc1, POverPB As Double

        Dim B1, B2, B3, B4 As Decimal

        Dim C(14) As Decimal
        Dim rs3, xrs, Bo, Bob, Bw, Streamgas, STnone, STsome, STa, STb, c00, C2 As Double

        Dim Avar, Bvar As Double

        Dim OilGravity As Decimal = 141.5 / (APIGravity + 131.5)

        ' The flag is set only when both pressures are non-zero and ResP exceeds Pbub. Otherwise
        ' the bubble-point value is returned as computed.
        If ResP <> 0 And Pbub <> 0 And ResP > Pbub Then
            GasOilContact = True
        Else
            GasOilContact = False
        End If

        If Correlation = "Standing" Then
            BoCalc = 0.972 + 0.000147 * ((GOR * (GasGravity / OilGravity) ^ 0.5 + 1.25 * ResT) ^ 1.175)
        ElseIf Correlation = "Vasquez-Beggs" Then
            If APIGravity > 30 Then
                A1 = 0.000467
                A2 = 0.00001100
                A3 = 0.000000001337
            Else
                A1 = 0.0004677
                A2 = 0.00001751
                A3 = -0.00000001811
            End If
            ' One plus a GOR term, plus terms in temperature above 60 and API over gas gravity,
            ' with coefficients switching at API 30. The DeGhetto branch below uses the identical
            ' coefficient sets.
            BoCalc = 1 + A1 * GOR + A2 * (ResT - 60) * (APIGravity / GasGravity) + A3 * GOR * (ResT - 60) * (APIGravity / GasGravity)
        ElseIf Correlation = "Glaso" Then
            A = GOR * (GasGravity / OilGravity) ^ 0.526 + 0.968 * ResT
            BoCalc = 10 ^ (-6.58511 + 2.91329 * Log10(A) - 0.27683 * (Log10(A)) ^ 2) + 1
        ElseIf Correlation = "Al-Marhoun" Then
            A = GOR ^ 0.74239 * CDbl(GasGravity) ^ 0.323294 * CDbl(OilGravity) ^ -1.20204
            BoCalc = 0.94581 + 0.000862963 * (ResT - 60) + 0.00182594 * A + 0.00000318099 * A ^ 2
        ElseIf Correlation = "McCain" Then
            'as updated on alkhafij et.al
            A = GOR * (GasGravity / OilGravity) ^ 0.5 + 1.25 * ResT
            BoCalc = 0.9759 + 0.00012 * A ^ 1.2
        ElseIf Correlation = "Dokla-Osman" Then
            A = GOR ^ 0.773572 * CDbl(GasGravity) ^ 0.40402 * CDbl(OilGravity) ^ -0.882605
            BoCalc = 0.0431935 + 0.00156667 * (ResT + 460) + 0.00139775 * A + 0.00000380525 * A ^ 2
        ElseIf Correlation = "Farshad" Then
            BoCalc = 1 + 0.00003 * GOR ^ (1.3267) + (0.000292 + 0.0000459 * GOR ^ (0.4595)) * ((ResT - 60) ^ (0.5657)) * APIGravity ^ (0.72) * CDbl(GasGravity) ^ (-0.215)

        ElseIf Correlation = "DeGhetto" Then
            If APIGravity > 30 Then
                B1 = 0.000467
                B2 = 0.00001100
                B3 = 0.000000001337
            Else
                B1 = 0.0004677
                B2 = 0.00001751
                B3 = -0.00000001811
            End If
            BoCalc = 1 + B1 * GOR + B2 * (ResT - 60) * (APIGravity / GasGravity) + B3 * GOR * (ResT - 60) * (APIGravity / GasGravity)

        ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
            A = GOR ^ 0.755 * CDbl(GasGravity) ^ 0.25 * (OilGravity ^ -1.5) + 0.45 * ResT
            BoCalc = 0.98496 + 0.0001 * (A ^ 1.5)
        ElseIf Correlation = "Almehaideb" Then
            BoCalc = 1.122018 + 0.00000141 * ((GOR * ResT) / OilGravity ^ 2)
        ElseIf Correlation = "Hanafy-Macary" Then

            A = Exp(0.0004 * GOR + 0.0006 * (OilGravity / GasGravity))

            BoCalc = A * (1.0031 + 0.0008 * ResT)
        ElseIf Correlation = "Petrosky" Then

            BoCalc = 1.0113 + 7.204600000000001E-05 * (((GOR ^ 0.3738 * ((CDbl(GasGravity) ^ 0.2914) / (OilGravity ^ 0.6265))) + 0.24626 * ResT ^ 0.5371) ^ 3.0936)
        ElseIf Correlation = "Al-Shammasi" Then
            BoCalc = 1 + 0.000000553 * (GOR * (ResT - 60)) + 0.000181 * (GOR / OilGravity) + 0.000449 * ((ResT - 60) / OilGravity) + 0.000206 * (GOR * GasGravity / OilGravity)
        ElseIf Correlation = "Dindoruk-Christman" Then

            C(1) = 2.510755
            C(2) = -4.852538
            C(3) = 11.835
            C(4) = 136542.8
            C(5) = 2.25288
            C(6) = 10.0719
            C(7) = 0.4450849
            C(8) = 5.352624
            C(9) = -0.6309052
            C(10) = 0.9000749
            C(11) = 0.9871766
            C(12) = 0.0007865146
            C(13) = 0.000002689173
            C(14) = 0.00001100001

            ' Bo, Bob and Bw are only intermediates of this correlation. Their ratio feeds a
            ' quadratic plus a temperature-API term.
            Bo = ((GOR ^ C(1) * GasGravity ^ C(2) / OilGravity ^ C(3) + C(4) * ((ResT - 60) ^ C(5)) + C(6) * GOR) ^ C(7))
            Bob = (C(8) + 2 * GOR ^ C(9) / GasGravity ^ C(10) * (ResT - 60)) ^ 2
            Bw = Bo / Bob
            BoCalc = C(11) + C(12) * Bw + C(13) * Bw ^ 2 + C(14) * (ResT - 60) * APIGravity / GasGravity
        End If

        If GasOilContact = True Then


            ' PbCalc1 is reused to hold the bubble-point formation volume factor before BoCalc is
            ' overwritten with a compressibility.
            PbCalc1 = BoCalc

            ' Seven names pass their own name to CoCalc. Every other name, including Standing,
            ' Glaso and Almehaideb, uses the Vasquez-Beggs compressibility.
            If Correlation = "Kartoatmodjo-Schmidt" Then
                BoCalc = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "Kartoatmodjo-Schmidt")
            ElseIf Correlation = "Petrosky" Then
                BoCalc = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "Petrosky")
            ElseIf Correlation = "Elsharkawy" Then
                BoCalc = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "Elsharkawy")
            ElseIf Correlation = "Farshad" Then
                BoCalc = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "Farshad")
            ElseIf Correlation = "DeGhetto" Then
                BoCalc = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "DeGhetto")
            ElseIf Correlation = "McCain" Then
                BoCalc = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "McCain")
            ElseIf Correlation = "Dindoruk-Christman" Then
                BoCalc = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "Dindoruk-Christman")
            Else
                BoCalc = CoCalc(APIGravity, GasGravity, ResP, ResT, GOR, "Vasquez-Beggs")
            End If

            ' For example, co = 1.335e-5, Pbub = 2000 and ResP = 3000 give exp(-0.01335) =
            ' 0.98674, so the factor shrinks by about 1.3 percent.
            BoCalc = PbCalc1 * EXP(BoCalc * (Pbub - ResP))


        End If


        Return BoCalc
    End Function

    ''' <summary>
    ''' Oil compressibility by correlation, returned as Decimal, so an unrecognised name yields 0.
    ''' Most branches divide by ResP, so they need a non-zero pressure. BoCalc only calls this
    ''' routine with a non-zero ResP.
    ''' </summary>
    Public Function CoCalc(ByVal APIGravity As Double, ByVal GasGravity As Decimal, ByVal ResP As Double, ByVal ResT As Double, ByVal GOR As Double, ByVal Correlation As String) As Decimal 'best of study
        Dim A1 As Decimal
        Dim A2 As Decimal
        Dim A3 As Decimal
        Dim A4 As Decimal
        Dim A5 As Decimal
        Dim C(13) As Decimal
        Dim Bob As Double
        Dim CPoint As Object

        Dim Cb As Double
        Dim Ab As Double
        Dim OilGravity As Decimal = 141.5 / (APIGravity + 131.5)
        'Correlations
        If Correlation = "Vasquez-Beggs" Then
            ' For example, GOR 500, ResT 200, GasGravity 0.8, API 35 and ResP 3000 give (2500 +
            ' 3440 - 944 + 441.35 - 1433) / 3e8 = 1.3348e-5. The McCain branch is the same
            ' expression reordered.
            CoCalc = (5 * GOR + 17.2 * ResT - 1180 * GasGravity + 12.61 * APIGravity - 1433) / (ResP * 100000)
        ElseIf Correlation = "McCain" Then
            CoCalc = (-1433 + 5 * GOR + 17.2 * ResT - 1180 * GasGravity + 12.61 * APIGravity) / (ResP * 100000)
        ElseIf Correlation = "Farshad" Then
            Bob = GOR ^ 0.1982 * ResT ^ 0.6685 * GasGravity ^ -0.21435 * APIGravity ^ 1.0116 * ResP ^ -0.1616
            CoCalc = 10 ^ (-5.4531 + 0.000503 * Bob - 0.000000035 * Bob ^ 2)
        ElseIf Correlation = "DeGhetto" Then
            If APIGravity <= 10 Then
                CoCalc = (-889.6 + 3.1374 * GOR + 20 * ResT - 627.3 * GasGravity - 81.4476 * APIGravity) / (ResP * 100000)
            ElseIf APIGravity <= 22.3 Then
                CoCalc = (-2841.8 + 2.9646 * GOR + 25.5439 * ResT - 1230.5 * GasGravity + 41.91 * APIGravity) / (ResP * 100000)
            ElseIf APIGravity <= 31.1 Then
                CoCalc = (-705.288 + 2.2246 * GOR + 26.0644 * ResT - 2080.823 * GasGravity - 9.6807 * APIGravity) / (ResP * 100000)
            Else
                CoCalc = (5 * GOR + 17.2 * ResT - 1180 * GasGravity + 12.61 * APIGravity - 1433) / (ResP * 100000)
            End If
        ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
            ' Operators run left to right, so only ResP sits in the denominator; the temperature,
            ' gas-gravity and API powers multiply the quotient.
            Cb = 0.0000068257 * GOR ^ 0.5002 / ResP * ResT ^ 0.76606 * GasGravity ^ 0.35505 * APIGravity ^ 0.3613
            CoCalc = Cb
        ElseIf Correlation = "Almehaideb" Then
            CoCalc = (-70603.2 + 98.404 * GOR + 378.266 * ResT - 6102.03 * GasGravity + 755.345 * APIGravity) / (ResP + 3755.53)
        ElseIf Correlation = "Petrosky" Then
            Cb = 1.7058099999999998E-07 * GOR ^ 0.69357 * GasGravity ^ 0.1885 * APIGravity ^ 0.3272 * ResT ^ 0.6729 * ResP ^ (-0.5906)
            CoCalc = Cb

        ElseIf Correlation = "Dindoruk-Christman" Then
            'Keep in mind that correlation is based on Vasquez-Beggs.

            C(1) = 0.980922372
            C(2) = 0.021003077
            C(3) = 0.338486128
            C(4) = 20.00006358
            C(5) = 0.300001059
            C(6) = -0.876813622
            C(7) = 1.759732076
            C(8) = 2.749114986
            C(9) = -1.713572145
            C(10) = 9.999932841
            C(11) = 4.487462368
            C(12) = 0.00519704
            C(13) = 0.00001258

            ' The same structure as BoCalc's Dindoruk-Christman branch with different
            ' coefficients. The final quadratic is scaled by 1e-6.
            Cb = ((GOR ^ C(1) * GasGravity ^ C(2) / OilGravity ^ C(3) + (C(4) * (ResT - 60) ^ C(5)) + C(6) * GOR) ^ C(7))
            Bob = (C(8) + 2 * GOR ^ C(9) / GasGravity ^ C(10) * (ResT - 60)) ^ 2
            Ab = Cb / Bob

            CoCalc = (C(11) + C(12) * Ab + C(13) * Ab ^ 2) * 0.000001

        End If


        Return CoCalc
    End Function
    ''' <summary>
    ''' Dead-oil viscosity by correlation. Every branch uses API gravity and temperature, and
    ''' Dindoruk-Christman also divides by a term in Pbub and GOR. Beal and Chew-Connally evaluate
    ''' the same expression. An unrecognised name returns Nothing.
    ''' </summary>
    Public Function MuodCalc(ByVal APIGravity As Double, ByVal ResP As Double, ByVal ResT As Double, ByVal Pbub As Double, ByVal GOR As Double, ByVal Correlation As String) 'best of study
        Dim X, Y, Z, KholdB, W, XgW, XcoW, A, XcoA, Rhow, XcoW1 As Double

        Dim PbCalc1, POverPB As Double
        Dim Pbc, Rs, Rs1, Rs2 As Double
        Dim C(10) As Double
        Dim A2, A1, Bo, Bo1, B1, B2, C0, C1 As Double

        'Correlations
        If Correlation = "Beal" Then
            Y = 0.43 + 8.33 / APIGravity
            X = 10 ^ Y
            MuodCalc = (0.32 + 18000000.0# / (APIGravity ^ 4.53)) * ((360 / (ResT + 200)) ^ X)
        ElseIf Correlation = "Beggs-Robinson" Then
            ' For example, API 35 and ResT 200 give X = 0.002110 * 10^2.32435 = 0.4453, so the
            ' viscosity is 10^0.4453 - 1 = 1.788.
            X = ResT ^ -1.163 * 10 ^ (3.0324 - (0.02023 * APIGravity))
            MuodCalc = 10 ^ X - 1
        ElseIf Correlation = "Glaso" Then
            ' log10 of API is raised to a power that depends on log10 of temperature, then scaled
            ' by 3.141e10 * ResT^-3.444. Kartoatmodjo-Schmidt below has the same shape with other
            ' constants.
            Y = ResT ^ -3.444 * Log10(APIGravity) ^ (10.313 * (Log10(ResT)) - 36.447)
            MuodCalc = 31410000000.0# * Y 'from the bio tool spreadsheet 
        ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
            Y = ResT ^ -2.8177 * Log10(APIGravity) ^ (5.7526 * (Log10(ResT)) - 26.9718)
            MuodCalc = 1600000000.0# * Y
        ElseIf Correlation = "DeGhetto" Then
            'Variables required to define correlation for light, medium, heavy and extra-heavy oils

            If APIGravity <= 10 Then
                ' The bands at or below 10, at or below 22.3, and above 31.1 use the
                ' double-exponential form with their own constants. Only the band from 22.3 to
                ' 31.1 uses the Glaso-type form.
                MuodCalc = 10 ^ (10 ^ (1.90296 - 0.012619 * APIGravity - 0.61748 * Log10(ResT))) - 1
            ElseIf APIGravity <= 22.3 Then
                MuodCalc = 10 ^ (10 ^ (2.06492 - 0.0179 * APIGravity - 0.70226 * Log10(ResT))) - 1
            ElseIf APIGravity <= 31.1 Then
                Y = ResT ^ -3.556 * Log10(APIGravity) ^ (12.5428 * Log10(ResT) - 45.7874)
                MuodCalc = 220150000000.0# * Y
            Else
                MuodCalc = 10 ^ (10 ^ (1.67083 - 0.017628 * APIGravity - 0.61304 * Log10(ResT))) - 1
            End If

        ElseIf Correlation = "Chew-Connally" Then
            Y = 0.43 + 8.33 / APIGravity
            X = 10 ^ Y
            MuodCalc = (0.32 + 18000000.0# / (APIGravity ^ 4.53)) * ((360 / (ResT + 200)) ^ X)
        ElseIf Correlation = "McCain" Then
            'updated
            MuodCalc = 10 ^ (10 ^ (1.8653 - 0.025086 * APIGravity - 0.5644 * Log10(ResT))) - 1
        ElseIf Correlation = "Dindoruk-Christman" Then
            C(1) = 14.505357625
            C(2) = -44.868655416
            C(3) = 9365790000
            C(4) = -4.194017808
            C(5) = -0.0000000031461171
            C(6) = 1.517652716
            C(7) = 0.010433654
            C(8) = -0.00077688

            A1 = C(1) * Log10(ResT) + C(2)
            ' The Glaso-type dead-oil value is divided by a sum of a Pbub power and a GOR power.
            Bo = C(3) * ResT ^ C(4) * Log10(APIGravity) ^ A1 / (C(5) * Pbub ^ C(6) + C(7) * GOR ^ C(8))
            MuodCalc = Bo

        End If
        Return MuodCalc
    End Function
    ''' <summary>
    ''' Live-oil viscosity. Each branch first recomputes its correlation's dead-oil value inline
    ''' into PbB, then applies a GOR-dependent live-oil step. When ResP is above a non-zero Pbub, an
    ''' undersaturated adjustment follows. An unrecognised name returns Nothing.
    ''' </summary>
    Public Function MuoCalc(ByVal APIGravity As Double, ByVal GasGravity As Decimal, ByVal ResP As Double, ByVal ResT As Double, ByVal Pbub As Double, ByVal GOR As Double, ByVal Correlation As String) 'best of study
        Dim AD, X, Y, Z, KholdB, W, XgW, XcoW, A, XcoA, Rhow, XcoW1 As Double
        Dim PbB As Decimal

        Dim GasOilContact As Boolean

        Dim B, B1, B2 As Double
        Dim MuoCalc1 As Decimal, POverPB As Double
        Dim Pbc, Rs, Rs1, Rs2 As Double
        Dim C(10) As Double
        Dim A2, A1, Bo, Bo1, Bob, C0, C1, Ab As Double

        ' Uses the same flag rule as BoCalc: both pressures must be non-zero and ResP must exceed
        ' Pbub.
        If ResP <> 0 And Pbub <> 0 And ResP > Pbub Then
            GasOilContact = True
        Else
            GasOilContact = False
        End If

        'Correlations
        If Correlation = "Chew-Connally" Then
            ' PbB is the Beal / Chew-Connally dead-oil expression. A1 and B decay with GOR toward
            ' 0.2 and 0.43, and both equal 1 at zero GOR, leaving the dead-oil value unchanged.
            PbB = (0.32 + 18000000.0# / (APIGravity ^ 4.53)) * ((360 / (ResT + 200)) ^ (10 ^ (0.43 + 8.33 / APIGravity)))
            A1 = 0.2 + 0.8 * (10 ^ (-0.00081 * GOR))
            B = 0.43 + 0.57 * (10 ^ (-0.00072 * GOR))
            MuoCalc = A1 * PbB ^ B

        ElseIf Correlation = "Beggs-Robinson" Then
            X = ResT ^ -1.163 * 10 ^ (3.0324 - (0.02023 * APIGravity))
            PbB = 10 ^ X - 1
            ' At GOR 0, A1 = 10.715 * 100^-0.515 and A2 = 5.44 * 150^-0.338 are both about 1. At
            ' GOR 500 with a dead-oil value of 1.788, A1 = 0.3973 and A2 = 0.6092, giving 0.3973 *
            ' 1.788^0.6092 = 0.566.
            A1 = 10.715 * (GOR + 100) ^ -0.515
            A2 = 5.44 * (GOR + 150) ^ -0.338
            MuoCalc = A1 * PbB ^ A2
        ElseIf Correlation = "Glaso" Then
            ' Glaso and McCain reuse the Beggs-Robinson live-oil step, each with its own dead-oil
            ' value.
            PbB = 31410000000.0# * ResT ^ -3.444 * Log10(APIGravity) ^ (10.313 * (Log10(ResT)) - 36.447)
            A1 = 10.715 * (GOR + 100) ^ -0.515
            A2 = 5.44 * (GOR + 150) ^ -0.338
            MuoCalc = A1 * PbB ^ A2
        ElseIf Correlation = "McCain" Then
            'updated
            PbB = 10 ^ (10 ^ (1.8653 - 0.025086 * APIGravity - 0.5644 * Log10(ResT))) - 1
            A1 = 10.715 * (GOR + 100) ^ -0.515
            A2 = 5.44 * (GOR + 150) ^ -0.338
            MuoCalc = A1 * PbB ^ A2
        ElseIf Correlation = "DeGhetto" Then
            'Variables required to define correlation for light, medium, heavy and extra-heavy oils
            If APIGravity <= 10 Then
                PbB = 10 ^ (10 ^ (1.90296 - 0.012619 * APIGravity - 0.61748 * Log10(ResT))) - 1
                X = 10 ^ (-0.00081 * GOR)
                Y = (-0.0335 + 1.0785 * (10 ^ (-0.000845 * GOR))) * PbB ^ (0.5798 + 0.3432 * X)
                MuoCalc = 2.3945 + 0.8927 * Y + 0.001567 * Y ^ 2
            ElseIf APIGravity <= 22.3 Then
                PbB = 10 ^ (10 ^ (2.06492 - 0.0179 * APIGravity - 0.70226 * Log10(ResT))) - 1
                X = 10 ^ (-0.00081 * GOR)
                Y = (0.2478 + 0.6114 * (10 ^ (-0.000845 * GOR))) * PbB ^ (0.4731 + 0.5158 * X)
                MuoCalc = -0.6311 + 1.078 * Y - 0.003653 * Y ^ 2
            ElseIf APIGravity <= 31.1 Then
                PbB = 220150000000.0# * ResT ^ -3.556 * Log10(APIGravity) ^ (12.5428 * Log10(ResT) - 45.7874)
                X = 10 ^ (-0.00081 * GOR)
                Y = (0.2038 + 0.8591 * (10 ^ (-0.000845 * GOR))) * PbB ^ (0.3855 + 0.5664 * X)
                MuoCalc = 0.0132 + 0.9821 * Y - 0.005215 * Y ^ 2
            Else
                X = ResT ^ -1.163 * 10 ^ (3.0324 - (0.02023 * APIGravity))
                PbB = 10 ^ X - 1
                ' Above API 31.1, the Beggs-Robinson dead-oil value is combined with this band's
                ' own live-oil constants.
                MuoCalc = 25.1921 * ((GOR + 100) ^ -0.6487) * (PbB ^ (2.7516 * ((GOR + 150) ^ -0.2135)))
            End If

        ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
            PbB = 1600000000.0# * ResT ^ -2.8177 * Log10(APIGravity) ^ (5.7526 * (Log10(ResT)) - 26.9718)
            X = 10 ^ (-0.00081 * GOR)
            Y = (0.2001 + 0.8428 * (10 ^ (-0.000845 * GOR))) * PbB ^ (0.4300000000000000000000000000039 + 0.5165 * X)
            MuoCalc = -0.06821 + 0.9824 * Y + 0.0004034 * Y ^ 2
        ElseIf Correlation = "Almehaideb" Then
            MuoCalc = 659927 * GOR ^ -0.597627 * ResT ^ -0.941624 * GasGravity ^ -0.555208 * APIGravity ^ -1.487449

        ElseIf Correlation = "Dindoruk-Christman" Then
            C(1) = 14.505357625
            C(2) = -44.868655416
            C(3) = 9365790000
            C(4) = -4.194017808
            C(5) = -0.0000000031461171
            C(6) = 1.517652716
            C(7) = 0.010433654
            C(8) = -0.00077688

            A1 = C(1) * Log10(ResT) + C(2)
            ' PbB is MuodCalc's Dindoruk-Christman value. C is then refilled with the live-oil
            ' coefficients, and A1 and A2 are built from exponentials in GOR.
            PbB = C(3) * ResT ^ C(4) * Log10(APIGravity) ^ A1 / (C(5) * Pbub ^ C(6) + C(7) * GOR ^ C(8))

            C(1) = 1
            C(2) = 0.0004740729
            C(3) = -0.01023451
            C(4) = 0.6600358
            C(5) = 0.00107508
            C(6) = 1
            C(7) = -0.00002191172
            C(8) = -0.01660981
            C(9) = 0.4233179
            C(10) = -0.0002273945

            A1 = C(1) / Exp(C(2) * GOR) + C(3) * GOR ^ C(4) / Exp(C(5) * GOR)
            A2 = C(6) / Exp(C(7) * GOR) + C(8) * GOR ^ C(9) / Exp(C(10) * GOR)
            MuoCalc = A1 * PbB ^ A2

        End If

        ' MuoCalc1 keeps the saturated viscosity, which every undersaturated branch starts from.
        If GasOilContact = True Then


            MuoCalc1 = MuoCalc

            If Correlation = "McCain" Then

                ' The exponent C0 depends only on ResP, and the viscosity scales as (ResP /
                ' Pbub)^C0, so it rises with pressure above the bubble point.
                C0 = 2.6 * ResP ^ 1.187 * EXP(-11.513 - 0.0000898 * ResP)

                MuoCalc = MuoCalc1 * ((ResP / Pbub) ^ C0)
            ElseIf Correlation = "Kartoatmodjo-Schmidt" Then
                PbB = 1600000000.0# * ResT ^ -2.8177 * Log10(APIGravity) ^ (5.7526 * (Log10(ResT)) - 26.9718)
                X = 10 ^ (-0.00081 * GOR)
                Y = (0.2001 + 0.8428 * (10 ^ (-0.000845 * GOR))) * PbB ^ (0.4300000000000000000000000000039 + 0.5165 * X)
                Z = -0.06821 + 0.9824 * Y + 0.0004034 * Y ^ 2
                ' Z repeats the saturated Kartoatmodjo-Schmidt value. The added term grows
                ' linearly with ResP - Pbub.
                MuoCalc = 1.00081 * Z + 0.001127 * (ResP - Pbub) * (-0.006517 * Z ^ 1.8148 + 0.038 * Z ^ 1.59)
            ElseIf Correlation = "Dindoruk-Christman" Then
                C(1) = 14.505357625
                C(2) = -44.868655416
                C(3) = 9365790000
                C(4) = -4.194017808
                C(5) = -0.0000000031461171
                C(6) = 1.517652716
                C(7) = 0.010433654
                C(8) = -0.00077688
                A1 = C(1) * Log10(ResT) + C(2)
                PbB = C(3) * ResT ^ C(4) * Log10(APIGravity) ^ A1 / (C(5) * Pbub ^ C(6) + C(7) * GOR ^ C(8))

                C(1) = 1
                C(2) = 0.0004740729
                C(3) = -0.01023451
                C(4) = 0.6600358
                C(5) = 0.00107508
                C(6) = 1
                C(7) = -0.00002191172
                C(8) = -0.01660981
                C(9) = 0.4233179
                C(10) = -0.0002273945

                A1 = C(1) / Exp(C(2) * GOR) + C(3) * GOR ^ C(4) / Exp(C(5) * GOR)
                A2 = C(6) / Exp(C(7) * GOR) + C(8) * GOR ^ C(9) / Exp(C(10) * GOR)
                Ab = A1 * (PbB ^ A2)


                C(1) = 0.776644115
                C(2) = 0.987658646
                C(3) = -0.190564677
                C(4) = 0.009147711
                C(5) = -0.000019111
                C(6) = 0.00006334

                ' Ab is the saturated viscosity rebuilt from scratch. The increase is C(6) * (ResP
                ' - Pbub) * 10^A1, where A1 mixes log10 of Ab, log10 of GOR and the pressure
                ' excess.
                A1 = C(1) + C(2) * Log10(Ab) + C(3) * (Log10(GOR)) + C(4) * Ab * Log10(GOR) + C(5) * (ResP - Pbub)
                MuoCalc = Ab + C(6) * (ResP - Pbub) * (10 ^ A1)

            Else

                ' Every other name takes its dead-oil value from MuodCalc with the same name and
                ' then adjusts by API band. The bands at or below 10 and above 22.3 add a term
                ' proportional to (ResP / Pbub - 1). The middle band uses only the saturated value
                ' and the pressure excess.
                PbB = MuodCalc(APIGravity, ResP, ResT, Pbub, GOR, Correlation)
                If APIGravity <= 10 Then
                    MuoCalc = MuoCalc1 - (1 - (ResP / Pbub)) * ((0.006456542290346556 * PbB ^ 1.055 * Pbub ^ 0.3132) / 10 ^ (0.0099 * APIGravity))
                ElseIf APIGravity <= 22.3 Then
                    MuoCalc = 0.9886 * MuoCalc1 + 0.002763 * (ResP - Pbub) * (-0.01153 * (MuoCalc1 ^ 1.7933) + 0.0316 * (MuoCalc1 ^ 1.5939))
                Else
                    MuoCalc = MuoCalc1 - (1 - (ResP / Pbub)) * ((0.00015649483192248703 * PbB ^ 1.4131 * Pbub ^ 0.6957) / 10 ^ (-0.00288 * APIGravity))
                End If

            End If
        End If

        Return MuoCalc
    End Function


    ''' <summary>
    ''' Pseudocritical pressure quadratic in gas gravity. CO2 and H2S are percentages and are
    ''' divided by 100. Parameters are untyped, so the arithmetic is late-bound. PseudoTc1 returns
    ''' the corrected temperature Tc - xi, so PseudoTc1 + xi restores the uncorrected Tc. For
    ''' example, gravity 0.7 gives 663.34 for sweet gas; with 10 percent CO2 (xi = 12.09) it gives
    ''' 663.34 * 365.50 / 377.59 = 642.1.
    ''' </summary>
    Public Function PseudoPc1(ByVal GasGravity, ByVal H2S, ByVal CO2)
        Dim xi, PseudoTc, PseudoPc As Double
        PseudoPc = 756.8 - 131 * GasGravity - 3.6 * GasGravity ^ 2
        If H2S > 0 Or CO2 > 0 Then
            xi = 120 * ((CO2 / 100 + H2S / 100) ^ 0.9 - (CO2 / 100 + H2S / 100) ^ 1.6) + 15 * ((H2S / 100) ^ 0.5 - (H2S / 100) ^ 4)
            PseudoPc = PseudoPc * PseudoTc1(GasGravity, H2S, CO2) / (PseudoTc1(GasGravity, H2S, CO2) + xi + ((H2S / 100) * (1 - H2S / 100)) * xi)
        End If
        Return PseudoPc
    End Function
    ''' <summary>
    ''' Gravity 0.7 gives 169.2 + 244.65 - 36.26 = 377.59. Any CO2 or H2S subtracts xi, for example
    ''' 12.09 at 10 percent CO2, giving 365.50.
    ''' </summary>
    Public Function PseudoTc1(ByVal GasGravity, ByVal H2S, ByVal CO2)
        Dim xi, PseudoTc As Double
        PseudoTc = 169.2 + 349.5 * GasGravity - 74 * GasGravity ^ 2
        If H2S > 0 Or CO2 > 0 Then
            xi = 120 * ((CO2 / 100 + H2S / 100) ^ 0.9 - (CO2 / 100 + H2S / 100) ^ 1.6) + 15 * ((H2S / 100) ^ 0.5 - (H2S / 100) ^ 4)
            PseudoTc = PseudoTc - xi
        End If
        Return PseudoTc
    End Function
    Public Function PseudoPr(ByVal ResP, ByVal PseudoPc) 'Psi
        Return ResP / PseudoPc
    End Function
    Public Function PseudoTr(ByVal ResT As Double, ByVal PseudoTc As Double) 'Deg F
        ' Adds 460 to turn degrees Fahrenheit into Rankine; for example, 200 F with Tc 377.59
        ' gives 660 / 377.59 = 1.748.
        Return (ResT + 460) / PseudoTc
    End Function
    ''' <summary>
    ''' Molar mass is 28.97 times gas gravity. Xa, Xb and Xc depend on that mass and on absolute
    ''' temperature. Xg is a density from ResP * M / (Zfact * 10.732 * T), scaled by a constant. The
    ''' viscosity is Xa * exp(Xb * Xg^Xc) * 1e-4, which reduces to Xa * 1e-4 at zero pressure.
    ''' </summary>
    Public Function GasViscosity(ByVal GasGravity, ByVal Zfact, ByVal ResP, ByVal ResT) 'ResT in Deg F 'Psi
        Dim M, Xa, Xb, Xc, Xg As Double
        M = GasGravity * 28.97

        Xa = (9.379 + (0.01607 * M)) * ((ResT + 460) ^ 1.5) / (209.2 + (19.26 * M) + (ResT + 460))
        Xb = 3.448 + (986.4 / (ResT + 460)) + (0.01009 * M)
        Xc = 2.447 - (0.2224 * Xb)

        Xg = (0.0160333493666827 * (ResP / Zfact)) * (M / (10.732 * (ResT + 460)))
        Return Xa * Exp(Xb * Xg ^ Xc) * 0.0001
    End Function

    ''' <summary>
    ''' W is the reciprocal of reduced temperature and Y a reduced density. Newton's method runs a
    ''' fixed 50 steps from Y = 0.001 with no tolerance test: Z is the residual and A is its
    ''' derivative with respect to Y. z is then 0.06125 * PseudoPr * W * exp(-1.2 * (1 - W)^2) / Y.
    ''' </summary>
    Public Function Zfactor(ByVal PseudoPr As Double, ByVal PseudoTr As Double)
        Dim Y, Z, W, A, B, C, D As Double
        W = 1 / PseudoTr
        Y = 0.001
        Dim I As Integer
        For I = 1 To 50
            Z = -0.06125 * PseudoPr * W * EXP(-1.2 * ((1 - W) ^ 2)) + (Y + Y ^ 2 + Y ^ 3 - Y ^ 4) / ((1 - Y) ^ 3) - (14.76 * W - 9.76 * W ^ 2 + 4.58 * W ^ 3) * Y ^ 2 + (90.7 * W - 242.2 * W ^ 2 + 42.4 * W ^ 3) * Y ^ (2.18 + 2.82 * W)
            A = (1 + 4 * Y + 4 * Y ^ 2 - 4 * Y ^ 3 + Y ^ 4) / ((1 - Y) ^ 4) - (29.52 * W - 19.52 * W ^ 2 + 9.16 * W ^ 3) * Y + (2.18 + 2.82 * W) * (90.7 * W - 242.2 * W ^ 2 + 42.4 * W ^ 3) * Y ^ (1.18 + 2.82 * W)
            ' Newton update: the residual divided by its derivative is subtracted from the current
            ' density.
            Y = Y - Z / A
        Next

        Zfactor = 0.06125 * PseudoPr * W * EXP(-1.2 * ((1 - W) ^ 2)) / Y
        Return Zfactor
    End Function
    Public Function Bg(ByVal Zfact, ByVal ResP, ByVal ResT) 'ResT in Deg F 'Psi
        ' For example, Zfact 0.9, ResT 200 and ResP 2000 give 0.028173 * 0.9 * 660 / 2000 =
        ' 0.00837.
        Return 0.028173076923076922 * Zfact * (ResT + 460) / ResP
    End Function

End Module
