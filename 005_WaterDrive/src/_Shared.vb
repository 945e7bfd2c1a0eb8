' Module-wide state and helpers for a charting application. It holds unit conversion constants,
' number-parsing settings, and fields for chart appearance and per-series marker and color choices
' read from XML configuration. It also has small utilities for form capture, license XML, string,
' date, file-name, focus and ListView clipboard work. The numeric routines (interpolation, a
' robust straight-line fit, statistics, table search, exponential integrals) index arrays from 1
' and leave element 0 unused. MEDFIT, ROFUNC and Sort share the module fields X, Y, NPT, ARR, AA
' and ABDEV, so ROFUNC only works after MEDFIT has filled them; Median also overwrites AA.
Option Strict Off
Imports System.Globalization
Imports System.Windows.Forms.DataVisualization.Charting

Module _Shared
    Public myVisualStyle As String   'Change this string in "frmMain_Load", "mnuThemeItem"
#Region "System Constants"
    Public Const feettometre As Double = 0.3048
    Public Const metretofeet As Double = 3.280839895013123
    Public Const psitobar As Double = 0.06894747
    Public Const bartopsi As Double = 14.503795425705976

    Public curC As CultureInfo = CultureInfo.CurrentCulture   '动态,例如在IIS中,CurrentCulture是根据网页的区域选项来决定的
    Public invC As CultureInfo = CultureInfo.InvariantCulture  ' 不随本地化变化而变化，总为en_US或者沿用.NET 1.0,但是这种方案会导致混乱!
    ''' <summary>
    ''' The combined flags accept surrounding white space, a sign at either end, a decimal point,
    ''' thousands separators and an exponent, but not currency symbols or parentheses.
    ''' </summary>
    Public styles As NumberStyles = NumberStyles.AllowLeadingWhite Or NumberStyles.AllowTrailingWhite Or _
                                NumberStyles.AllowLeadingSign Or NumberStyles.AllowTrailingSign Or _
                                NumberStyles.AllowDecimalPoint Or NumberStyles.AllowThousands Or _
                                NumberStyles.AllowExponent
    ''' <summary>
    ''' Built once when the module is first touched, so the year comes from the clock at that
    ''' moment, not when the string is shown.
    ''' </summary>
    Public CopyRightString As String = "Copyright © 2005-" & Format(Now, "yyyy") & " Example Software Co.  All rights reserved."
    ''' <summary>
    ''' The pairs below are reciprocals of each other to Decimal precision, so converting one way
    ''' and back returns the starting value to within rounding.
    ''' </summary>
    Public Const metre2tofeet2 As Decimal = 10.7639104167097D
    Public Const feet2tometre2 As Decimal = 0.0929030400000001925426652365D
    Public Const acrestofeet2 As Decimal = 43560D
    Public Const miles2tofeet2 As Decimal = 27878400D
    Public Const metre3tobbl As Decimal = 6.2898104115282D
    Public Const bbltometre3 As Decimal = 0.1589873040000001529501109027D
    Public Const metre3tofeet3 As Decimal = 35.3146667214886D
    Public Const feet3tometre3 As Decimal = 0.028316846591999992182374157D
    Public Const bbltofeet3 As Decimal = 5.6145836537079967821165915436D
    Public Const feet3tobbl As Decimal = 0.178107596516008378510509979D
    ''' <summary>
    ''' lbstokg is 1/2.205, the reciprocal of kgtolbs, so the two stay consistent with each other.
    ''' </summary>
    Public Const lbstokg As Decimal = 0.453514739229025D
    Public Const kgtolbs As Decimal = 2.205D
#End Region
#Region "Read XML Config values"
    Public VERSIONNumber As Double = 1.5
    ''' <summary>
    ''' LicenseXMLNodeValues does not write these fields; it hands values back through ByRef
    ''' parameters, so a caller must copy them here.
    ''' </summary>
    Public LICENSEDTO As String
    Public COMPANY As String
    Public PRODUCTID As String
    Public VERSIONID As String
    Public LICENSEID As String
    Public DisplayTheme As Integer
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
    Public SelectResultBoxColor As Color
#End Region
#Region "Read Charts XML Config values"
    Public ChartBackColor As Color
    Public ChartBackGradientEndColor As Color
    Public ChartBackGradientType As DataVisualization.Charting.GradientStyle
    Public ChartTitlesColor As Color

    Public ChartAxisXLineColor As Color
    Public ChartAxisXMajorGridLineColor As Color
    Public ChartAxisXLineStyle As DataVisualization.Charting.ChartDashStyle
    Public ChartAxisXMajorGridLineStyle As DataVisualization.Charting.ChartDashStyle
    Public ChartAxisXLineWidth As Integer
    Public ChartAxisXMajorGridLineWidth As Integer

    Public ChartAxisYLineColor As Color
    Public ChartAxisYMajorGridLineColor As Color
    Public ChartAxisYLineStyle As DataVisualization.Charting.ChartDashStyle
    Public ChartAxisYMajorGridLineStyle As DataVisualization.Charting.ChartDashStyle
    Public ChartAxisYLineWidth As Integer
    Public ChartAxisYMajorGridLineWidth As Integer

    Public ChartBorderColor As Color
    Public ChartBorderStyle As DataVisualization.Charting.ChartDashStyle
    Public ChartBorderWidth As Integer
    Public ChartShadowOffset As Integer

    Public ChartChartBackColor As Color
    Public ChartChartBackGradientEndColor As Color
    Public ChartLabelColor As Color
    Public ChartAxisLabelColor As Color
    Public ChartChartBackGradientType As DataVisualization.Charting.GradientStyle
    Public Transparent As Boolean
#End Region

#Region "Read Charts XML Select"
    ''' <summary>
    ''' Each chart series key has an Integer marker setting here and a Color setting of the same
    ''' suffix below.
    ''' </summary>
    Public SelectMarkerkro As Integer
    Public SelectMarkerkrw As Integer
    Public SelectMarkerfw As Integer
    Public SelectMarkerWelgeSL As Integer
    Public SelectMarkerDiffuseY1 As Integer
    Public SelectMarkerDiffuseY2 As Integer
    Public SelectMarkerSegY1 As Integer
    Public SelectMarkerSegY2 As Integer

    Public SelectColorkro As Color
    Public SelectColorkrw As Color
    Public SelectColorfw As Color
    Public SelectColorWelgeSL As Color
    Public SelectColorDiffuseY1 As Color
    Public SelectColorDiffuseY2 As Color
    Public SelectColorSegY1 As Color
    Public SelectColorSegY2 As Color

    Public SelectMarkerCapacity As Integer
    Public SelectMarkerHRate As Integer
    Public SelectMarkerLayer As Integer
    Public SelectMarkerPoly As Integer

    Public SelectMarkerOilRate As Integer
    Public SelectMarkerWaterRate As Integer
    Public SelectMarkerLiquidRate As Integer
    Public SelectMarkerWatInjRate As Integer
    Public SelectMarkerOilCum As Integer
    Public SelectMarkerWaterCum As Integer
    Public SelectMarkerLiquidCum As Integer
    Public SelectMarkerWatInjCum As Integer

    Public SelectColorCapacity As Color
    Public SelectColorHRate As Color
    Public SelectColorLayer As Color
    Public SelectColorPoly As Color

    Public SelectColorOilRate As Color
    Public SelectColorWaterRate As Color
    Public SelectColorLiquidRate As Color
    Public SelectColorWatInjRate As Color
    Public SelectColorOilCum As Color
    Public SelectColorWaterCum As Color
    Public SelectColorLiquidCum As Color
    Public SelectColorWatInjCum As Color

    Public SelectMarkerPRate As Integer
    Public SelectMarkerHOilRate As Integer
    Public SelectMarkerHLiquidRate As Integer
    Public SelectMarkerHWatercut As Integer
    Public SelectMarkerPOilRate As Integer
    Public SelectMarkerPLiquidRate As Integer
    Public SelectMarkerPWatercut As Integer
    Public SelectMarkerWWatercut As Integer

    Public SelectColorPRate As Color
    Public SelectColorHOilRate As Color
    Public SelectColorHLiquidRate As Color
    Public SelectColorHWatercut As Color
    Public SelectColorPOilRate As Color
    Public SelectColorPLiquidRate As Color
    Public SelectColorPWatercut As Color
    Public SelectColorWWatercut As Color

    Public SelectMarkerWatercut As Integer
    Public SelectMarkerWOR As Integer
    Public SelectColorWatercut As Color
    Public SelectColorWOR As Color

    Public SelectMarkerPoro As Integer
    Public SelectMarkerPerm As Integer
    Public SelectMarkerLorenz As Integer
    Public SelectMarkerLorenzSL As Integer
    Public SelectMarkerDykstra As Integer
    Public SelectColorPoro As Color
    Public SelectColorPerm As Color
    Public SelectColorLorenz As Color
    Public SelectColorLorenzSL As Color
    Public SelectColorDykstra As Color

    Public SelectMarkerSC As Integer
    Public SelectMarkerBJ As Integer
    Public SelectMarkerAct As Integer
    Public SelectColorSC As Color
    Public SelectColorBJ As Color
    Public SelectColorAct As Color

#End Region
    Public SeriesShadowOffset As Integer
    Public AxisUnits As Integer
    Public DisplayTitle As Boolean
    Public MarkerSize As Single
#Region "Chart Variables: Linest variables"
    ''' <summary>
    ''' NPT, X and Y hold the data of the current MEDFIT call, 1-based with NPT points, because
    ''' ROFUNC reads them instead of taking parameters.
    ''' </summary>
    Public NPT As Integer
    Public X() As Double
    Public Y() As Double
    ''' <summary>
    ''' Sum of absolute residuals from the most recent ROFUNC call; MEDFIT divides it by the point
    ''' count.
    ''' </summary>
    Public ABDEV As Double

    Public MGrad As Double  'linear grad
    Public CConst As Double  'linear constant
    Public AConst As Double  'linest constant
    Public BGrad As Double  'linest grads
    Public CHI2Goodness As Double  '2 sided goodness of fit

    ''' <summary>
    ''' Scratch tableau arrays for RATINT; POLINT declares local C and D that hide these.
    ''' </summary>
    Private C() As Double
    Private D() As Double
    ''' <summary>
    ''' Working sums and bracket values of MEDFIT, kept at module level so they survive between its
    ''' ROFUNC calls.
    ''' </summary>
    Private SX As Double
    Private SY As Double
    Private SXY As Double
    Private SXX As Double
    Private DEQ As Double
    Private BB As Double
    Private CHISQ As Double
    Private SIGB As Double
    Private B1 As Double
    Private F1 As Double
    Private B2 As Double
    Private F2 As Double
    Private J As Double
    Private F As Double
    ''' <summary>
    ''' ARR is rebuilt and sorted in place by each ROFUNC call; AA is the intercept ROFUNC leaves
    ''' for MEDFIT, and Median also uses it as scratch.
    ''' </summary>
    Public ARR() As Double
    Public AA As Double
#End Region

#Region "Test"
    Public SetResultColor As Color
    Public ConingType As String
    Enum area
        wholeForm = 0
        clientRectangle = 1
    End Enum
    '用于控件浓缩、截图
    Function captureForm(ByVal frm As Form, ByVal printArea As area) As Bitmap
        ' CopyFromScreen grabs pixels from the screen, so anything covering the form would be
        ' captured; bringing it to the front first makes the form's own pixels the ones copied.
        frm.BringToFront() '把窗体调到前面
        Dim canvas As Graphics
        Dim formImage As Bitmap = Nothing
        ' ClientRectangle.Location is in client coordinates, so it goes through PointToScreen to
        ' find where the client area sits on screen; the whole-form case uses the form's Location
        ' and full Size instead.
        If printArea = area.clientRectangle Then
            formImage = New Bitmap(frm.ClientSize.Width, frm.ClientSize.Height)
            canvas = Graphics.FromImage(formImage)
            canvas.CopyFromScreen(frm.PointToScreen(frm.ClientRectangle.Location), _
    Point.Empty, frm.ClientSize)
        ElseIf printArea = area.wholeForm Then
            formImage = New Bitmap(frm.Width, frm.Height)
            canvas = Graphics.FromImage(formImage)
            canvas.CopyFromScreen(frm.Location, Point.Empty, frm.Size)
        End If
        ' Only the Graphics is disposed; the returned Bitmap belongs to the caller, and a
        ' printArea outside the two enum values returns Nothing.
        If canvas IsNot Nothing Then canvas.Dispose()
        Return formImage
    End Function
#End Region

#Region "Read License XML Config values"
    ''' <summary>
    ''' Scans the whole file; at each start element with one of the five names it reads one more
    ''' node and takes its Value, i.e. the text inside. A later duplicate element overwrites an
    ''' earlier one, and a missing element leaves that ByRef argument unchanged.
    ''' </summary>
    Public Sub LicenseXMLNodeValues(ByVal filename As String, ByRef LicensedTOValue As String, ByRef CompanyValue As String, ByRef ProductIDValue As String, ByRef VersionValue As String, ByRef LicenseIDValue As String)
        Dim xtr = New System.Xml.XmlTextReader(filename)
        ' Without skipping white space the Read after a start element could land on an indentation
        ' node and return spaces instead of the text.
        xtr.WhitespaceHandling = Xml.WhitespaceHandling.None
        ' No resolver, so external DTDs or entities referenced by the file are not fetched.
        xtr.XmlResolver = Nothing
        Do While xtr.Read()
            If xtr.Name.Equals("LicensedTO") AndAlso xtr.IsStartElement Then
                xtr.Read()
                LicensedTOValue = xtr.Value
            ElseIf xtr.Name.Equals("Company") AndAlso xtr.IsStartElement Then
                xtr.Read()
                CompanyValue = xtr.Value
            ElseIf xtr.Name.Equals("ProductID") AndAlso xtr.IsStartElement Then
                xtr.Read()
                ProductIDValue = xtr.Value
            ElseIf xtr.Name.Equals("Version") AndAlso xtr.IsStartElement Then
                xtr.Read()
                VersionValue = xtr.Value
            ElseIf xtr.Name.Equals("LicenseID") AndAlso xtr.IsStartElement Then
                xtr.Read()
                LicenseIDValue = xtr.Value
            End If
        Loop
        xtr.close()
    End Sub
#End Region

#Region "String"
    ''' <summary>
    ''' Accepts only digits, at most one "." and an optional leading "-"; "-3.5" gives True, "1.2.3"
    ''' and "1e5" give False, and an empty string gives True because the loop never runs.
    ''' </summary>
    Public Function IsDouble(ByRef Chaine As String) As Boolean
        Dim I As Integer
        Dim VirguleAlreadyHere As Boolean
        Dim Caractere As String
        Dim CodeAsc As Integer
        IsDouble = True
        VirguleAlreadyHere = False
        For I = 1 To Len(Chaine)
            Caractere = Mid(Chaine, I, 1)
            CodeAsc = Asc(Caractere)
            ' A "-" is skipped only in the first position; everywhere else each character must be
            ' a digit or a point.
            If Not I = 1 Or (I = 1 And Not Caractere = "-") Then
                If Not CodeAsc = 46 And (CodeAsc < 48 Or CodeAsc > 57) Then
                    IsDouble = False
                    Exit Function
                End If
                If CodeAsc = 46 Then
                    ' A second point sets False without leaving; later characters can never set it
                    ' back to True.
                    If VirguleAlreadyHere = True Then
                        IsDouble = False
                    Else
                        VirguleAlreadyHere = True
                    End If
                End If
            Else
                ' Reached only for a leading "-", so this rejects the lone string "-".
                If Len(Chaine) <= 1 Then
                    IsDouble = False
                    Exit Function
                End If
            End If
        Next I
    End Function
#End Region

#Region "Date"
    ' Date
    Public Function FindSOCM(ByVal FindDate As DateTime) As DateTime
        'Find the start date of the current month
        Return DateSerial(Year(FindDate), Month(FindDate), 1)
    End Function

    ''' <summary>
    ''' Day 0 of the next month rolls back to the last day of this month; for December, month 13
    ''' rolls into January of the next year, and a February date in a leap year gives the 29th.
    ''' </summary>
    Public Function FindEOCM(ByVal FindDate As DateTime) As DateTime
        Return DateSerial(Year(FindDate), Month(FindDate) + 1, 0)
    End Function

    ''' <summary>
    ''' Day 0 of the current month is the last day of the previous one; a January date gives 31
    ''' December of the year before.
    ''' </summary>
    Public Function FindEOPM(ByVal FindDate As DateTime) As DateTime
        'Find the end date of the previous month
        Return DateSerial(Year(FindDate), Month(FindDate), 0)
    End Function

    Public Function FindSOCY(ByVal FindDate As DateTime) As DateTime
        'Find the start date of the current calander year; "/01/01"
        Return DateSerial(Year(FindDate), 1, 1)
    End Function

    Public Function FindSOCSY(ByVal FindDate As DateTime) As DateTime
        'Find the start date of the current semi-calander year; "XXXX/01/01" or "XXXX/07/01"
        If Month(FindDate) <= 6 Then
            Return DateSerial(Year(FindDate), 1, 1)
        Else
            Return DateSerial(Year(FindDate), 7, 1)
        End If
    End Function
#End Region

#Region "File 获取文件名"
    ''' <summary>
    ''' A backslash or a slash (the paths Mono's dialogs give) counts as a separator. Comparing a String to Nothing is also true for "",
    ''' so empty input returns "".
    ''' </summary>
    Function FileTitle(ByVal file_name As String) As String
        ' Remove the path.
        If file_name = Nothing Then Return ""

        ' The last separator of either kind wins, so "C:\a/b.txt" gives "b.txt", and a path ending
        ' in a separator gives "".
        Dim pos As Integer = file_name.LastIndexOfAny({"\"c, "/"c})
        If pos >= 0 Then Return file_name.Substring(pos + 1)

        ' No separator at all, so the input is already just the name.
        Return file_name
    End Function

#End Region
#Region "translate string to variables"
    ''' <summary>
    ''' No return type is declared, so under Option Strict Off it returns Object holding the String
    ''' array from Split.
    ''' </summary>
    Public Function Split_String(ByVal InputText As String, Optional ByVal Delimiter As String = " ")
        'Processes String to remove punctation, remove multiple spaces
        '       and return an array of substrings split on spaces

        Dim I As Integer
        Dim STempwork As String

        'first replace tabs with spaces
        STempwork = Trim(Replace(InputText, vbTab, " "))

        'second replace punctation with spaces
        For I = 1 To Len("!?,;:""'()[]{}=")
            ' Each of the 14 characters in the list is replaced by a space; if the delimiter is
            ' one of them it is gone before the split, so "a,b" with Delimiter "," comes back as
            ' one element "a b".
            STempwork = Trim(Replace(STempwork, Mid("!?,;:""'()[]{}=", I, 1), " "))
        Next I

        'third remove multiple spaces
        Do While InStr(STempwork, "  ")
            ' Repeats until no double space remains, so any run of spaces ends as one.
            STempwork = Replace(STempwork, "  ", " ")
        Loop

        'last split String on spaces (or delimiter)
        If Len(Delimiter) = 0 Then
            ' An empty delimiter falls back to a space; an empty input still yields a one-element
            ' array holding "".
            Return Split(STempwork, " ")
        Else
            Return Split(STempwork, Delimiter)
        End If

    End Function
#End Region


#Region "Control 获取焦点"
    Public Sub ControlSetFocus(ByVal control As Control)
        ' Focus is only requested when the control is visible and enabled enough to take it, so
        ' hidden or disabled controls are left alone.
        If control.CanFocus Then
            control.Focus()
        End If
    End Sub
#End Region
#Region "Fortran Code Transfer to SqlServer"
    ''' <summary>
    ''' Neville's method: the nearest tabulated point gives the first estimate, then each column of
    ''' the tableau adds one correction. With XA = 1,2,3, YA = 1,4,9 and X = 2.5 it returns Y = 6.25
    ''' with DY = 0.75, the last correction added.
    ''' </summary>
    Public Sub POLINT(ByVal XA() As Double, ByVal YA() As Double, ByVal N As Integer, ByVal X As Double, ByRef Y As Double, ByRef DY As Double)
        'polynomi function interpolacija
        'Parameter: (I) XA and YA, arrays of length N, giving the tabulated function,
        '               i.e., YA(i)=f(XA(i)), with x_1 < x_2 <... < x_N.
        '           (I) x, a value of x
        '           (O) y, the estimated function at x_input.
        '           (O) dy, an estimate of the error in Y.
        Dim C(N)
        ' Untyped local arrays sized 0..N, only 1..N used; they hide the module-level C and D.
        Dim D(N)
        Dim dif
        Dim ns = 1
        Dim I, m As Integer
        Dim den
        ' Finds ns, the index of the tabulated X closest to the input; on ties the first one is
        ' kept.
        dif = Math.Abs(X - XA(1))
        For I = 1 To N
            Dim dift = Math.Abs(X - XA(I))
            If dift < dif Then
                ns = I
                dif = dift
            End If
            C(I) = YA(I)
            D(I) = YA(I)
        Next I
        Y = YA(ns)
        ' ns becomes the tableau position just above the current path and is moved down each time
        ' a D correction is taken.
        ns = ns - 1
        For m = 1 To N - 1
            For I = 1 To N - m
                Dim ho As Double
                Dim hp As Double
                Dim w_temp As Double
                ho = XA(I) - X
                hp = XA(I + m) - X
                w_temp = C(I + 1) - D(I)
                den = ho - hp
                ' den is zero only when two XA values are equal; the routine then returns with Y
                ' holding the corrections summed so far.
                If den = 0 Then Exit Sub
                den = w_temp / den
                D(I) = hp * den
                C(I) = ho * den
            Next I
            ' Picks the upward (C) or downward (D) correction so the path stays centred on X
            ' through the tableau.
            If (2 * ns) < (N - m) Then
                DY = C(ns + 1)
            Else
                DY = D(ns)
                ns = ns - 1
            End If
            Y = Y + DY
        Next m
        C = Nothing
        D = Nothing
    End Sub
    ''' <summary>
    ''' Fits y = A + Bx by least absolute deviation. A least-squares slope and its spread SIGB start
    ''' the search; the root of ROFUNC in the slope is then bracketed and bisected. A and ABDEVD
    ''' come from whichever ROFUNC call ran last.
    ''' </summary>
    Public Sub MEDFIT(ByVal XD() As Double, ByVal YD() As Double, ByVal NDATA As Integer, ByRef A As Double, ByRef B As Double, ByRef ABDEVD As Double)
        'medfit fortran code

        ' choose a solution between points
        ReDim X(NDATA), Y(NDATA)
        ' Copies the data into the shared X, Y and NPT that ROFUNC reads, while accumulating the
        ' least-squares sums.
        SX = 0
        SY = 0
        SXY = 0
        SXX = 0
        For J = 1 To NDATA
            X(J) = XD(J)
            Y(J) = YD(J)
            SX += XD(J)
            SY += YD(J)
            SXY += XD(J) * YD(J)
            SXX += XD(J) ^ 2
        Next J
        NPT = NDATA
        ' DEQ is zero when every XD is equal, and AA, BB and SIGB then become infinite or NaN.
        DEQ = NDATA * SXX - SX ^ 2
        AA = (SXX * SY - SX * SXY) / DEQ
        BB = (NDATA * SXY - SX * SY) / DEQ
        CHISQ = 0
        For J = 1 To NDATA
            CHISQ = CHISQ + (YD(J) - (AA + BB * XD(J))) ^ 2
        Next J
        SIGB = Math.Sqrt(CHISQ / DEQ)
        B1 = BB
        F1 = ROFUNC(B1)
        ' First trial slope lies three standard errors away, on the side where ROFUNC's sign says
        ' the root is.
        B2 = BB + Math.Abs(3.0F * SIGB) * Math.Sign(F1)
        F2 = ROFUNC(B2)
        ' Until the signs differ, both ends move on by the same step, so the bracket slides toward
        ' the root.
        While F1 * F2 > 0.0F
            BB = 2.0F * B2 - B1
            B1 = B2
            F1 = F2
            B2 = BB
            F2 = ROFUNC(B2)
        End While
        ' Bisection stops once the bracket is narrower than 1% of the least-squares slope error.
        SIGB = 0.01 * SIGB
        While Math.Abs(B2 - B1) > SIGB
            BB = 0.5F * (B1 + B2)
            ' When the midpoint rounds to an endpoint no further narrowing is possible in Double.
            If BB = B1 Or BB = B2 Then Exit While
            F = ROFUNC(BB)
            ' Keeps the half whose ends still have opposite signs.
            If F * F1 >= 0.0 Then
                F1 = F
                B1 = BB
            Else
                F2 = F
                B2 = BB
            End If
        End While
        A = AA
        B = BB
        ABDEVD = ABDEV / NDATA
    End Sub
    ''' <summary>
    ''' For slope B, sets AA to the median of y - Bx, adds up the absolute residuals into ABDEV, and
    ''' returns the sum of x times the residual's sign. The root of that sum in B is the
    ''' least-absolute-deviation slope MEDFIT searches for.
    ''' </summary>
    Public Function ROFUNC(ByVal B) As Object
        'rofunc fortran code: sum used by medfit for the slope B
        ReDim ARR(NPT)
        Dim Resid As Double
        Dim I As Integer
        Dim N1 As Integer = NPT + 1
        Dim NMH As Integer
        ' NML and NMH pick the median positions: NPT = 5 gives 3 and 3, the middle value; NPT = 4
        ' gives 2 and 3, whose average is used.
        Dim NML As Integer = Int(N1 / 2)
        NMH = N1 - NML
        Dim SUM As Double
        For I = 1 To NPT
            ARR(I) = Y(I) - B * X(I)
        Next I
        ' Sorts ARR(1..NPT) in place; element 0 is not touched.
        Sort(NPT, ARR)
        AA = 0.5 * (ARR(NML) + ARR(NMH))
        SUM = 0.0
        ABDEV = 0.0
        For I = 1 To NPT
            Resid = Y(I) - (B * X(I) + AA)
            ABDEV += Math.Abs(Resid)
            SUM += X(I) * Math.Sign(Resid)
        Next I
        Return SUM
    End Function
    ''' <summary>
    ''' Heapsort of RA(1..N) into ascending order in place; N is not changed even though passed
    ''' ByRef.
    ''' </summary>
    Public Sub Sort(ByRef N As Integer, ByRef RA() As Double)
        Dim L, ir, I, j As Integer
        Dim RRA As Double
        ' Heap building starts at the last parent, N/2 rounded down plus one before the first
        ' decrement; N = 5 starts by sifting position 2.
        L = Int(N / 2 + 1)
        ir = N
        Do
            ' While L > 1 the heap is being built; afterwards each pass moves the current largest
            ' value to position ir and shrinks the heap.
            If L > 1 Then
                L = L - 1
                RRA = RA(L)
            Else
                RRA = RA(ir)
                RA(ir) = RA(1)
                ir = ir - 1
                ' When the heap is down to one element the smallest value goes to position 1 and
                ' the sort is done.
                If ir = 1 Then
                    RA(1) = RRA
                    Exit Sub
                End If
            End If
            I = L
            j = L + L
            While j <= ir
                If j < ir Then
                    ' Steps to the larger of the two children so the parent ends up at least as
                    ' large as both.
                    If RA(j) < RA(j + 1) Then j = j + 1
                End If

                If RRA < RA(j) Then
                    RA(I) = RA(j)
                    I = j
                    j = j + j
                Else
                    ' Pushing j past ir ends the sift once RRA is no smaller than its child.
                    j = ir + 1
                End If
            End While
            RA(I) = RRA
        Loop
    End Sub
    ''' <summary>
    ''' Two passes: the mean first, then sums of powers of the deviations. For 1,2,3 it gives AVE 2,
    ''' ADEV 2/3, VAR 1, SDEV 1, SKEW 0 and CURT 2/3 - 3.
    ''' </summary>
    Public Sub MOMENT(ByVal DATQ() As Double, ByVal N As Integer, ByRef AVE As Double, ByRef ADEV As Double, ByRef SDEV As Double, ByRef VAR As Double, ByRef SKEW As Double, ByRef CURT As Double)
        Dim J As Integer, S As Double, p As Double
        ' With N of 0 or 1 every output keeps the value the caller passed in.
        If N <= 1 Then Exit Sub
        S = 0.0
        For J = 1 To N
            S = S + DATQ(J)
        Next J
        AVE = S / N
        ADEV = 0.0
        VAR = 0.0
        SKEW = 0.0
        CURT = 0.0
        For J = 1 To N
            S = DATQ(J) - AVE
            ADEV = ADEV + Math.Abs(S)
            p = S * S
            VAR = VAR + p
            p = p * S
            SKEW = SKEW + p
            p = p * S
            CURT = CURT + p
        Next J
        ADEV = ADEV / N
        ' Variance divides by N - 1, unlike AVEVAR, while skewness and kurtosis divide by N.
        VAR = VAR / (N - 1)
        SDEV = Math.Sqrt(VAR)
        ' VAR is exactly zero only when every deviation is zero, so SKEW and CURT are then left at
        ' their sums, which are 0.
        If VAR <> 0.0 Then
            SKEW = SKEW / (N * SDEV ^ 3)
            ' Subtracting 3 makes a normal distribution come out near 0.
            CURT = CURT / (N * VAR ^ 2) - 3.0
        End If
    End Sub
    ''' <summary>
    ''' Population variance, dividing by N: 2 and 4 give AVE 3 and VAR 1; N = 0 gives NaN for AVE
    ''' and VAR.
    ''' </summary>
    Public Sub AVEVAR(ByVal DATAQ() As Double, ByVal N As Integer, ByRef AVE As Double, ByRef VAR As Double)
        'avevar function
        Dim J As Integer
        Dim S As Double, EP As Double
        AVE = 0.0
        VAR = 0.0
        For J = 1 To N
            AVE = AVE + DATAQ(J)
        Next J
        AVE = AVE / N
        For J = 1 To N
            S = DATAQ(J) - AVE
            EP = EP + S ^ 2
        Next J
        VAR = EP / N
    End Sub
    Public Sub AVESTD(ByVal DATAQ() As Double, ByVal N As Integer, ByRef AVE As Double, ByRef STD As Double)
        'avestd function
        Dim J, NAB As Integer
        Dim S As Double, EP As Double

        AVE = 0.0
        EP = 0.0
        STD = 0.0
        ' NAB counts only positive values, so for data without negatives the zeros drop out: 0, 2,
        ' 4 gives AVE 6/2 = 3.
        NAB = 0
        'compute mean value and number of positive values
        For J = 1 To N
            AVE = AVE + DATAQ(J)
            If DATAQ(J) > 0 Then NAB = NAB + 1
        Next J
        If NAB > 0 Then
            AVE = AVE / NAB
        Else
            AVE = 0
        End If
        'compute variance
        For J = 1 To N
            ' Only positive values add to the spread; the rest contribute 0.
            If DATAQ(J) > 0 Then
                S = DATAQ(J) - AVE
            Else
                S = 0
            End If
            EP = EP + S * S
        Next J
        If NAB > 0 Then
            ' Sample variance over the positive values, so 0, 2, 4 gives EP 2 and STD √2; with a
            ' single positive value EP is 0/0, NaN, and the test below gives STD 0.
            EP = EP / (NAB - 1)
        End If
        If EP > 0 Then
            STD = Math.Sqrt(EP)
        Else
            STD = 0
        End If
    End Sub
    Public Sub LOCATQ(ByVal XX() As Double, ByVal n As Integer, ByVal X As Double, ByRef j As Integer)
        'locate function, book chinese page 111, english page 110
        'given an array xx(1:n)and given a value x,returns a value j, such that x is between xx(j)and xx(j+1)
        'xa and x(n)must be monotonic,increasing or decreasing
        'j=0 or j=xa+1 indicate x out of range
        Dim ju, jl As Integer
        Dim jm As Integer
        jl = 0 'initialize lower limit
        ju = n + 1 'initialize upper limit
        Do While ((ju - jl) > 1)
            jm = Int((ju + jl) / 2) 'compute a midpoint
            ' Comparing the two Booleans covers ascending and descending tables with one test. For
            ' XX = 10,20,30,40 and X = 25 it returns j = 2; X equal to an entry falls to the lower
            ' side, so X = 20 gives 1.
            If ((XX(n) > XX(1)) = (X > XX(jm))) Then
                jl = jm ' replace lower limit
            Else
                ju = jm ' replace upper limit
            End If
        Loop
        j = jl
    End Sub
    ''' <summary>
    ''' Like LOCATQ but starts from the caller's guess in JLO and widens the step 1, 2, 4… until X
    ''' is bracketed, then bisects. For XX = 10,20,…,50, guess 1 and X = 45 it ends with JLO = 4. A
    ''' guess outside 1..N searches the whole table.
    ''' </summary>
    Public Sub HUNT(ByVal XX() As Double, ByVal N As Integer, ByVal X As Double, ByRef JLO As Double)
        'hunt function
        Dim JHI, JM, INC As Integer
        Dim ASCND As Boolean
        ASCND = XX(N) > XX(1)
        If JLO <= 0 Or JLO > N Then
            JLO = 0
            JHI = N + 1
        Else
            INC = 1
            ' Comparisons group left to right, so this is (X >= XX(JLO)) = ASCND: true when X lies
            ' beyond the guess in the table's direction.
            If X >= XX(JLO) = ASCND Then
                Do
                    JHI = JLO + INC
                    If JHI > N Then
                        JHI = N + 1
                        Exit Do
                    Else
                        If X < XX(JHI) = ASCND Then Exit Do
                        JLO = JHI
                        INC = INC + INC
                    End If
                Loop
            Else
                JHI = JLO
                Do
                    JLO = JHI - INC
                    ' Running off the low end sets JLO to 0, meaning X is below the first entry.
                    If JLO < 1 Then
                        JLO = 0
                        Exit Do
                    Else
                        If X >= XX(JLO) = ASCND Then Exit Do
                        JHI = JLO
                        INC = INC + INC
                    End If
                Loop
            End If
        End If

        ' Plain bisection of the bracket found above until the two ends are adjacent.
        Do While JHI - JLO <> 1
            JM = Int((JHI + JLO) / 2)
            If X > XX(JM) = ASCND Then
                JLO = JM
            Else
                JHI = JM
            End If
        Loop
    End Sub
    ''' <summary>
    ''' Works like POLINT but with a rational tableau; uses the module-level C and D, and an exact
    ''' match with an XA returns that YA with DY 0.
    ''' </summary>
    Public Sub RATINT(ByVal XA() As Double, ByVal YA() As Double, ByVal n As Integer, ByVal X As Double, ByRef Y As Double, ByRef DY As Double)
        'Given arrays XA and YA, each of length N, and given a value X, this routine returns a
        'value Y and an accuracy estimate DY. The value Y is a rational function interpolation
        'of the tabulated function at X.
        '
        'Rational function interpolation. Given arrays XA and YA, each of length n, and given a
        'value x, this routine returns a value y , and an accuracy estimate dy. The value y is a
        'rational function interpolation of the tabulated function at x. Array c and d are used
        'as scratch space; they should be declared in the calling routine as dimensioned n.
        Dim TINY As Double
        Dim NS
        Dim I, m As Integer
        Dim DD As Double
        Dim DIFT, T, temp, den
        TINY = 1.0E-25
        ReDim C(n), D(n)
        NS = 1
        DIFT = Math.Abs(X - XA(1))
        For I = 1 To n
            DD = Math.Abs(X - XA(I))
            If DD = 0.0F Then
                Y = YA(I)
                DY = 0
                D = Nothing
                C = Nothing
                Exit Sub
            End If
            If DD < DIFT Then
                NS = I
                DIFT = DD
            End If
            C(I) = YA(I)
            ' TINY keeps the tableau from a 0/0 when a tabulated value is exactly zero.
            D(I) = YA(I) + TINY
        Next I
        Y = YA(NS)
        NS = NS - 1
        For m = 1 To n - 1
            For I = 1 To n - m
                temp = C(I + 1) - D(I)

                DD = XA(I + m) - X
                T = (XA(I) - X) * D(I) / DD
                den = T - C(I + 1)
                ' A zero denominator means a pole at X; a message box is shown and Y keeps the
                ' corrections summed so far.
                If den = 0.0F Then
                    MsgBox("Abnormal exit")
                    Exit Sub
                End If
                den = temp / den
                D(I) = C(I + 1) * den
                C(I) = T * den
            Next I

            ' Same path choice between C and D corrections as in POLINT.
            If (2 * NS < n - m) Then
                DY = C(NS + 1)
            Else
                DY = D(NS)
                NS = NS - 1
            End If
            Y = Y + DY
        Next m
        D = Nothing
        C = Nothing
    End Sub
    Public Sub HarmonicMean(ByVal Numbers() As Double, ByVal nValues As Integer, ByRef HarMean As Double)
        Dim SumReciprocals As Double = 0
        Dim TotalValues As Double = 0
        Dim I As Integer
        Dim ReciprocalVals() As Double
        ReDim ReciprocalVals(nValues)
        For I = 1 To nValues
            ' Elements of a Double array always pass both tests, so every value is counted.
            If (IsNumeric(Numbers(I)) And Not IsNothing(Numbers(I))) Then
                ReciprocalVals(I) = (1 / Numbers(I))
                SumReciprocals = SumReciprocals + ReciprocalVals(I)
                TotalValues = TotalValues + 1
            End If
        Next
        ' Reciprocal of the mean reciprocal: 1, 2, 4 gives 1/(1.75/3) ≈ 1.714; a zero value makes
        ' its reciprocal infinite and the result 0.
        HarMean = 1 / (SumReciprocals / TotalValues)
    End Sub
    Public Sub GeometricMean(ByVal Numbers() As Double, ByVal nValues As Integer, ByRef GeoMean As Double)
        Dim SumLogs As Double = 1
        Dim TotalValues As Double = 0
        Dim I As Integer
        For I = 1 To nValues
            If (IsNumeric(Numbers(I)) And Not IsNothing(Numbers(I))) Then
                ' SumLogs holds the running product of the values, not a sum.
                SumLogs = SumLogs * Numbers(I)
                TotalValues = TotalValues + 1
            End If
        Next
        ' The n-th root of the product: 2 and 8 give 16^(1/2) = 4.
        GeoMean = SumLogs ^ (1 / TotalValues)
    End Sub
    Public Sub Median_new(ByVal X() As Double, ByVal nValues As Integer, ByRef XMed As Double)
        ' Copies the 1-based input into a 0-based array so Array.Sort can sort it without touching
        ' the caller's data.
        Dim Datas(nValues - 1) As Double
        Dim I As Integer
        For I = 0 To nValues - 1
            Datas(I) = X(I + 1)
        Next
        Array.Sort(Datas)
        Dim N As Integer
        N = nValues
        If N = 0 Then
            XMed = 0.0F
        ElseIf N Mod 2 = 0 Then
            ' An even count averages the two middle values: sorted 1,3,5,7 gives (3+5)/2 = 4; an
            ' odd count takes the middle one.
            XMed = (Datas((N / 2) - 1) + Datas(N / 2)) / 2
        Else
            XMed = Datas(Math.Floor(N / 2))
        End If
    End Sub
    ''' <summary>
    ''' Finds the median without sorting by moving a trial value toward whichever side has more
    ''' points, each pass counting points above and below it. For 1,2,3,4 the first trial 2.5
    ''' already splits them evenly, and the result is 2.5.
    ''' </summary>
    Public Sub Median(ByVal X() As Double, ByVal nValues As Integer, ByRef XMed As Double)
        Dim EPS = 1.0E+30
        Dim ABDEV, SUMY, BEST, ZERO, SUM3, S, Y
        Dim AMP, AFAC, XTRY
        Dim nplus, nminus, wtplus, wtminus
        Dim I As Integer

        AMP = 1.5
        AFAC = 1.5
        ' The first trial is the midpoint of the first and last elements, with their distance as
        ' the initial scale.
        XTRY = 0.5 * (X(1) + X(nValues))
        ABDEV = Math.Abs(X(nValues) - X(1))
        ZERO = EPS
        BEST = -EPS
        While True  'main loop
            SUMY = 0.0
            SUM3 = 0.0
            nplus = 0
            nminus = 0
            wtplus = EPS
            wtminus = -EPS
            For I = 1 To nValues  'Add up terms
                Y = X(I)
                If Y <> XTRY Then
                    If Y > XTRY Then
                        nplus += 1
                        ' wtplus and wtminus end as the nearest values above and below the trial.
                        If Y < wtplus Then wtplus = Y
                    ElseIf Y < XTRY Then
                        nminus += 1
                        If Y > wtminus Then wtminus = Y
                    End If
                    S = 1.0 / (ABDEV + Math.Abs(Y - XTRY))
                    SUMY += S
                    SUM3 += Y * S
                End If
            Next I
            ' Too many points above: BEST keeps the trial as a lower bound, and the next trial is
            ' clamped to halfway toward the upper bound ZERO.
            If (nplus - nminus >= 2) Then
                BEST = XTRY
                S = 0.0
                If (SUM3 / SUMY - XTRY > S) Then S = SUM3 / SUMY - XTRY
                AA = wtplus + S * AFAC
                If (AA > ZERO) Then
                    AA = 0.5 * (XTRY + ZERO)
                End If
                ABDEV = AMP * Math.Abs(AA - XTRY)
                XTRY = AA
            ElseIf (nminus - nplus >= 2) Then
                ZERO = XTRY
                S = 0.0
                If (SUM3 / SUMY - XTRY < S) Then S = SUM3 / SUMY - XTRY
                AA = wtminus + S * AFAC
                If (AA < BEST) Then
                    AA = 0.5 * (XTRY + BEST)
                End If
                ABDEV = AMP * Math.Abs(AA - XTRY)
                XTRY = AA
            Else : Exit While
            End If
        End While
        ' Once counts differ by at most one, the parity of the count decides whether the median is
        ' the trial, a neighbour, or an average of them.
        If nValues Mod 2 = 0 Then
            If nplus = nminus Then
                XMed = 0.5 * (wtplus + wtminus)
            ElseIf nplus > nminus Then
                XMed = 0.5 * (XTRY + wtplus)
            Else
                XMed = 0.5 * (wtminus + XTRY)
            End If
        Else
            If nplus = nminus Then
                XMed = XTRY
            ElseIf nplus > nminus Then
                XMed = wtplus
            Else
                XMed = wtminus
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies the columns' header texts, then one line per item with the item text and subitems,
    ''' joined by sSeparator, to the clipboard.
    ''' </summary>
    Public Sub CopyAllListView(ByRef lvwView As ListView, ByVal sSeparator As String)
        Dim I As Integer = 0
        Dim sColTit As String = ""
        Dim sTitles As String = ""
        Try
            With lvwView
                For I = 0 To .Columns.Count - 1 Step 1
                    sColTit = .Columns(I).Text
                    If I < .Columns.Count - 1 Then
                        sTitles = sTitles & sColTit & sSeparator
                    Else
                        sTitles = sTitles & sColTit
                    End If
                Next I
            End With

            Dim oItem As ListViewItem
            Dim sLine As String = ""
            Dim szAux As String = ""
            Dim nCols As Integer = 0
            Dim I2 As Integer

            nCols = lvwView.Columns.Count - 1
            ' nCols is the number of subitems read after the item text, so one column gives 0.
            If nCols < 0 Then nCols = 0

            With lvwView
                'bucle por cada row (para cada fila)
                For Each oItem In .Items
                    ' The item text is always followed by the separator, so a single-column list
                    ' gives each line a trailing separator.
                    sLine = oItem.Text + sSeparator
                    If nCols > 0 Then
                        For I2 = 1 To nCols
                            If I2 < nCols Then
                                sLine = sLine & oItem.SubItems(I2).Text & sSeparator
                            Else
                                sLine = sLine & oItem.SubItems(I2).Text
                            End If
                        Next I2
                    End If
                    szAux = szAux & sLine & vbCrLf
                    sLine = ""
                Next oItem
            End With

            ' With no items nothing is copied, not even the header line; otherwise the final CrLf
            ' (two characters) is trimmed.
            If szAux.Length > 0 Then
                szAux = szAux.Substring(0, Len(szAux) - 2)
                szAux = sTitles & vbCrLf & szAux
                ' Passing True keeps the text on the clipboard after the application exits.
                Clipboard.SetDataObject(szAux, True)
            End If
        Catch ex As Exception
            ' Any exception, such as an item with fewer subitems than columns, ends in this
            ' message.
            MessageBox.Show("Error while coping column titles", "Copy Error", MessageBoxButtons.OK)
        End Try
    End Sub
    'Function for calculating the exponential integral of any variables
    Public Function ei(ByVal x As Double) As Double
        ' Ei(x) for x > 0: a power series up to about 16.6 (minus the log of EPS), above that an
        ' asymptotic series; the sums run in Single.
        Const EPS As Double = 6.0E-08
        Dim K As Integer
        Dim Fact As Single
        Dim PREV As Single
        Dim SUM As Single
        Dim TERM As Single
        Const GAMMA As Double = 0.5772156649
        Const MAXIT As Integer = 100
        Const FPMIN As Double = 1.0E-30
        Dim ErrorMessage As String

        If x <= 0 Then
            ErrorMessage = "Bad argument in ei"
        End If
        ' Very small x, including zero or negative input, takes this branch, so x = 0 gives
        ' negative infinity and x < 0 gives NaN.
        If ((x) < (FPMIN)) Then 'special case: avoid fail
            ei = Math.Log(x) + GAMMA
        ElseIf x <= -Math.Log(EPS) Then 'use power series
            SUM = 0.0
            Fact = 1.0
            For K = 1 To MAXIT
                Fact = Fact * (x / K)
                TERM = Fact / K
                SUM = SUM + TERM
                ' The series stops once a term falls below EPS relative to the sum.
                If TERM < EPS * SUM Then
                    Exit For
                End If
            Next K
            If (K > MAXIT) Then ErrorMessage = "Series failed in ei"
            ei = SUM + (Math.Log(x) + GAMMA)
        Else 'use asymptotic series
            SUM = 0.0
            TERM = 1.0
            For K = 1 To MAXIT
                PREV = TERM
                TERM = TERM * (K / x)
                If TERM < EPS Then Exit For
                ' The asymptotic terms shrink and then grow, so summing stops at the smallest one.
                If (TERM < PREV) Then
                    SUM = SUM + TERM
                Else
                    SUM = SUM - PREV 'in final sum.
                    Exit For
                End If
            Next K
            ei = Math.Exp(x) * ((1.0F + SUM) / x)
        End If
    End Function
    'Function for evaluating the exponential Integral En(x)
    Public Function expint(ByVal n As Integer, ByVal x As Double) As Double
        Const MAXIT As Integer = 100
        Const EPS As Double = 1.0E-07
        Const FPMIN As Double = 1.0E-30
        Const GAMMA As Double = 0.5772156649
        Dim Ans As Single
        Dim A As Single
        Dim B As Single
        Dim C As Single
        Dim D As Single
        Dim DeiL As Single
        Dim H As Single
        Dim Fact As Single
        Dim PSI As Single
        Dim I As Integer
        Dim j_temp As Integer
        Dim NM1 As Integer
        Dim ERRMESS As String
        NM1 = n - 1
        ' And binds tighter than Or: bad input is n < 0, x < 0, or x = 0 with n of 0 or 1, and it
        ' returns 0 because Ans keeps its default.
        If n < 0 Or x < 0.0 Or x = 0 And (n = 0 Or n = 1) Then
            ERRMESS = "bad arguments in expint"
        Else
            If n = 0 Then
                Ans = Math.Exp(-x) / x 'special case
            ElseIf x = 0 Then
                ' At x = 0, E_n equals 1/(n-1), so n = 3 gives 0.5.
                Ans = 1.0 / NM1 'Another special case
            ElseIf x > 1 Then
                ' For x > 1 the continued fraction is evaluated until a factor is within EPS of 1.
                B = x + n 'Lentz's algorithm.
                C = 1.0 / FPMIN
                D = 1.0 / B
                H = D
                For I = 1 To MAXIT
                    A = -(I * (NM1 + I))
                    B = B + 2.0
                    D = 1.0 / (A * D + B) 'Denominators cannot be zero.
                    C = B + A / C
                    DeiL = C * D
                    H = H * DeiL
                    If Math.Abs(DeiL - 1.0) < EPS Then
                        Ans = H * Math.Exp(-x)
                        Return Ans
                    End If
                Next I
                ERRMESS = "continued fraction failed in expint"
            Else 'Evaluate series.
                ' IIf evaluates both arms; for n = 1 the 1.0/NM1 arm is Double division and yields
                ' Infinity instead of raising.
                Ans = IIf(NM1 <> 0, 1.0 / NM1, -Math.Log(x) - GAMMA)
                Fact = 1.0
                For I = 1 To MAXIT
                    Fact = Fact * (-x / I)
                    If I <> NM1 Then
                        ' Terms are regular except at I = n-1, where the log term appears.
                        DeiL = -Fact / (I - NM1)
                    Else
                        ' PSI is the digamma value at n: -GAMMA plus 1/j for j from 1 to n-1.
                        PSI = -GAMMA
                        For j_temp = 1 To NM1
                            PSI = PSI + 1.0 / j_temp
                        Next j_temp
                        DeiL = Fact * (-Math.Log(x) + PSI)
                    End If
                    Ans = Ans + DeiL
                    If (Math.Abs(DeiL) < Math.Abs(Ans) * EPS) Then
                        Return Ans
                    End If
                Next I
                ERRMESS = "series failed in expint"
            End If
        End If
        Return Ans
    End Function


#End Region

End Module
