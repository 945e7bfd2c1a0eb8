' Styles Chart controls from the form's shared chart settings, switches the form between oilfield
' and metric units, and provides cubic spline interpolation. Choosing a unit in cboAppUnits
' updates AppUnits and My.Settings. It then calls CGMUnits, which relabels controls, converts the
' entered values and the layer thicknesses, and refreshes the layer grid through GridFill_Layers.
' For splines, SPLINE fits second derivatives once and SPLINT evaluates them at a point. SPLIE2
' prepares a 2-D table and SPLIN2 interpolates in it, while cubic_spline fits and evaluates a
' natural spline in one call. All spline arrays are used from index 1, so element 0 is ignored.
Imports System.Math
Imports DevComponents.DotNetBar
Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports System.Drawing.Printing
Partial Class frmCGMPreds
    Implements DocumentInterface
    'PVT Properties
    'Layers
    ''' <summary>
    ''' Applies the shared style settings to a chart. The chart must contain elements named
    ''' "ChartArea1" and "Legend1".
    ''' </summary>
    Private Sub InitChartSettings(ByVal ChartName As Chart)
        'make all chart initialization settings here. Colors, fonts, etc...
        With ChartName
            'Chart properties
            .BackColor = ChartBackColor
            .BackSecondaryColor = ChartBackGradientEndColor
            .BackGradientStyle = ChartBackGradientType
            ' When Transparent is set, the chart area and legend backgrounds are cleared so the
            ' chart's own back color and gradient show through. Otherwise they take the
            ' ChartChart* colors and gradient.
            If Transparent = True Then
                'chart area properties
                .ChartAreas("ChartArea1").BackColor = Color.Transparent
                .ChartAreas("ChartArea1").BackSecondaryColor = Color.Transparent
                .ChartAreas("ChartArea1").BackGradientStyle = GradientStyle.None
                'Legend colors
                .Legends("Legend1").BackColor = Color.Transparent
                .Legends("Legend1").BackSecondaryColor = Color.Transparent
                .Legends("Legend1").BackGradientStyle = GradientStyle.None
            Else
                'chart area properties
                .ChartAreas("ChartArea1").BackColor = ChartChartBackColor
                .ChartAreas("ChartArea1").BackSecondaryColor = ChartChartBackGradientEndColor
                .ChartAreas("ChartArea1").BackGradientStyle = ChartChartBackGradientType
                'Legend colors
                .Legends("Legend1").BackColor = ChartChartBackColor
                .Legends("Legend1").BackSecondaryColor = ChartChartBackGradientEndColor
                .Legends("Legend1").BackGradientStyle = ChartChartBackGradientType
            End If
            ' One label color, ChartAxisLabelColor, is shared by the titles and labels of all
            ' three axes (X, Y and Y2).
            .ChartAreas("ChartArea1").AxisX.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.TitleForeColor = ChartAxisLabelColor
            'labels color
            .ChartAreas("ChartArea1").AxisX.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.LabelStyle.ForeColor = ChartAxisLabelColor
            'major grid colors
            .ChartAreas("ChartArea1").AxisX.LineColor = ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisY.LineColor = ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineColor = ChartAxisXMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineColor = ChartAxisYMajorGridLineColor
            'major grid style
            .ChartAreas("ChartArea1").AxisX.LineDashStyle = ChartAxisXLineStyle
            .ChartAreas("ChartArea1").AxisY.LineDashStyle = ChartAxisYLineStyle
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineDashStyle = ChartAxisXMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineDashStyle = ChartAxisYMajorGridLineStyle
            'major grid width
            .ChartAreas("ChartArea1").AxisX.LineWidth = ChartAxisXLineWidth
            .ChartAreas("ChartArea1").AxisY.LineWidth = ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineWidth = ChartAxisXMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth
            'secondary_y axis
            .ChartAreas("ChartArea1").AxisY2.LineWidth = ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY2.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.LineColor = ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineColor = ChartAxisYMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY2.LineDashStyle = ChartAxisYLineStyle
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineDashStyle = ChartAxisYMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisY2.LineWidth = ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth
            'axiz titles font style
            .ChartAreas("ChartArea1").AxisX.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.TitleFont = New Font(AxisFont, AxisFontSize)
            'axis labels font style
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            'border type/width
            .BorderColor = ChartBorderColor
            .BorderlineDashStyle = ChartBorderStyle
            .BorderWidth = ChartBorderWidth
            'chart area shadow width
            .ChartAreas("ChartArea1").ShadowOffset = ChartShadowOffset
            'legend shadow offset
            .Legends("Legend1").ShadowOffset = ChartShadowOffset
            'scrollbar background color 
            .ChartAreas("ChartArea1").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            'scrollbar line color
            .ChartAreas("ChartArea1").AxisX.ScrollBar.LineColor = ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.LineColor = ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisY2.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY2.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY2.ScrollBar.LineColor = ChartAxisYLineColor

            'black lines for legend  border
            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = ChartDashStyle.Solid
            'Legend font
            .Legends("Legend1").Font = New Font(LegendFont, LegendFontSize)
            .Legends("Legend1").IsEquallySpacedItems = True
            .Legends("Legend1").IsTextAutoFit = False
            .Legends("Legend1").Position.Auto = True
            'Legend style
            If LegendType = "Row" Then
                .Legends("Legend1").LegendStyle = LegendStyle.Row
            ElseIf LegendType = "Column" Then
                .Legends("Legend1").LegendStyle = LegendStyle.Column
            Else
                .Legends("Legend1").LegendStyle = LegendStyle.Table
            End If
            'Legend docking
            If LegendDock = "Top" Then
                .Legends("Legend1").Docking = Docking.Top
            ElseIf LegendDock = "Bottom" Then
                .Legends("Legend1").Docking = Docking.Bottom
            ElseIf LegendDock = "Left" Then
                .Legends("Legend1").Docking = Docking.Left
            Else
                .Legends("Legend1").Docking = Docking.Right
            End If
            'Legend Alignment on dock
            If LegendAlign = "Near" Then
                .Legends("Legend1").Alignment = StringAlignment.Near
            ElseIf LegendAlign = "Center" Then
                .Legends("Legend1").Alignment = StringAlignment.Center
            Else
                .Legends("Legend1").Alignment = StringAlignment.Far
            End If
            'Legend placement Inside or Outside chart area
            If LegendPlace = "Inside" Then
                .Legends("Legend1").InsideChartArea = "ChartArea1"
            Else
                .Legends("Legend1").InsideChartArea = ""
            End If
            'chart plot area position. 
            'Allows adjustments in margins for axis labeling and other chart elements
            .ChartAreas("ChartArea1").Position.Auto = True
            .ChartAreas("ChartArea1").InnerPlotPosition.Auto = True
            'chart area properties
            .ChartAreas("ChartArea1").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorX.IsUserEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserEnabled = True
            ' With IsStartedFromZero, auto-scaled X and Y axes always include zero.
            .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = True
            .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True

            .ChartAreas("ChartArea1").AxisX.IsMarginVisible = True 'for margin at start and end of X axis
            .ChartAreas("ChartArea1").AxisX.ScaleView.Zoomable = True
            .ChartAreas("ChartArea1").AxisY.ScaleView.Zoomable = True
            .ChartAreas("ChartArea1").AxisX.ScrollBar.IsPositionedInside = True
            .ChartAreas("ChartArea1").AxisY.ScrollBar.IsPositionedInside = True
            .AntiAliasing = AntiAliasingStyles.All

        End With
    End Sub
    ''' <summary>
    ''' Index 0 means Oilfield and index 1 means Metric, and any other index does nothing. The check
    ''' against the current AppUnits stops CGMUnits from running when the units already match, which
    ''' would otherwise convert every value a second time.
    ''' </summary>
    Private Sub cboAppUnits_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAppUnits.SelectedIndexChanged
        If cboAppUnits.SelectedIndex = 0 And AppUnits <> "Oilfield" Then 'Oil Field
            AppUnits = "Oilfield"
            ' The choice is kept both in the form field and in the user settings, so later code in
            ' either place sees the same units.
            My.Settings.AppUnits = AppUnits
            CGMUnits(AppUnits)
        ElseIf cboAppUnits.SelectedIndex = 1 And AppUnits <> "Metric" Then 'Metric
            AppUnits = "Metric"
            My.Settings.AppUnits = AppUnits
            CGMUnits(AppUnits)
        End If
    End Sub
    ''' <summary>
    ''' Assumes the values on screen are in the other unit system and converts them into the
    ''' AppUnits passed in. The parameter hides the form field of the same name, and any value other
    ''' than "Oilfield" takes the metric branch.
    ''' </summary>
    Private Sub CGMUnits(ByVal AppUnits As String)
        'This sub changes labels and grid headers and converts units when units change
        Dim i As Integer
        If AppUnits = "Oilfield" Then 'Oil Field
            'labels
            lblBo.Text = "Oil FVF, Bo [rb/stb]"
            lblBw.Text = "Water FVF, Bw [rb/stb]"
            lblThickness.Text = "Base Layer Reservoir Thickness [ft]"
            ' Lengths are divided by feettometre when going to oilfield and multiplied when going
            ' to metric. Blank boxes are skipped and stay blank, while non-numeric text makes
            ' Double.Parse throw. Format "N4" rounds to four decimals and can add group
            ' separators, so repeated switching can drift in the last digit. The next parse with
            ' styles and curC must also accept that format.
            If txtThickness.Text <> "" Then txtThickness.Text = Format(Double.Parse(txtThickness.Text, styles, curC) / feettometre, "N4")
            lblWellRadius.Text = "Injector wellbore radius [ft]"
            If txtWellRadius.Text <> "" Then txtWellRadius.Text = Format(Double.Parse(txtWellRadius.Text, styles, curC) / feettometre, "N4")
            lblrei.Text = "Half distance between injectors [ft]"
            If txtrei.Text <> "" Then txtrei.Text = Format(Double.Parse(txtrei.Text, styles, curC) / feettometre, "N4")
            lblDistinjprod.Text = "Distance injector to producer [ft]"
            If txtDistinjprod.Text <> "" Then txtDistinjprod.Text = Format(Double.Parse(txtDistinjprod.Text, styles, curC) / feettometre, "N4")
            lblDP.Text = "Pressure difference injector-producer [psi]"
            ' Pressure is converted the other way: multiplied by bartopsi going to psi, and
            ' divided by it going back to bar.
            If txtDP.Text <> "" Then txtDP.Text = Format(Double.Parse(txtDP.Text, styles, curC) * bartopsi, "N4")
            ' Rate and cumulative labels are only relabelled here; no values behind them are
            ' converted.
            lblQwiInter.Text = "Water injection rate at interference [bbl/d]"
            lblQwiFillup.Text = "Water injection rate at fillup [bbl/d]"
            lblQwiBreakthrough.Text = "Water injection rate breakthrough [bbl/d]"
            lblQoiBreakthrough.Text = "Oil rate at breakthrough [bbl/d]"
            lblWiBreakthrough.Text = "Cumulative injection at breakthrough [bbls]"
            lblNpBreakthrough.Text = "Cumulative oil at breakthrough [bbls]"
            lblWif.Text = "Cumulative Water Injected at fillup [bbl]"
            lblQwi_fu.Text = "Initial water injection rate  [bbl/d]"
            ' Layer thicknesses 1 to NoLayers are converted in place before GridFill_Layers
            ' redraws the grid, so the grid shows the new units. Element 0 is left untouched.
            For i = 1 To NoLayers
                lThickness(i) = lThickness(i) / feettometre
            Next
            GridFill_Layers()
            chartBaseProfile.ChartAreas("ChartArea1").AxisY.Title = "Production and Injection Rates [ bbl/d ]"
            chartSimpleProfile.ChartAreas("ChartArea1").AxisY.Title = "Production and Injection Rates [ bbl/d ]"
            lblLayerSTOOIP.Text = "STOOIP [ mmstb ]"
        Else                   'metric
            'labels
            lblBo.Text = "Oil FVF, Bo [rm³/sm³]"
            lblBw.Text = "Water FVF, Bw [rm³/sm³]"
            lblThickness.Text = "Base Layer Reservoir Thickness [m]"
            If txtThickness.Text <> "" Then txtThickness.Text = Format(Double.Parse(txtThickness.Text, styles, curC) * feettometre, "N4")
            lblWellRadius.Text = "Injector wellbore radius [m]"
            If txtWellRadius.Text <> "" Then txtWellRadius.Text = Format(Double.Parse(txtWellRadius.Text, styles, curC) * feettometre, "N4")
            lblrei.Text = "Half distance between injectors [m]"
            If txtrei.Text <> "" Then txtrei.Text = Format(Double.Parse(txtrei.Text, styles, curC) * feettometre, "N4")
            lblDistinjprod.Text = "Distance injector to producer [m]"
            If txtDistinjprod.Text <> "" Then txtDistinjprod.Text = Format(Double.Parse(txtDistinjprod.Text, styles, curC) * feettometre, "N4")
            lblDP.Text = "Pressure difference injector-producer [bar]"
            If txtDP.Text <> "" Then txtDP.Text = Format(Double.Parse(txtDP.Text, styles, curC) / bartopsi, "N4")
            lblQwiInter.Text = "Water injection rate at interference [m³/d]"
            lblQwiFillup.Text = "Water injection rate at fillup [m³/d]"
            lblQwiBreakthrough.Text = "Water injection rate breakthrough [m³/d]"
            lblQoiBreakthrough.Text = "Oil rate at breakthrough [m³/d]"
            lblWiBreakthrough.Text = "Cumulative injection at breakthrough [m³]"
            lblNpBreakthrough.Text = "Cumulative oil at breakthrough [m³]"
            lblWif.Text = "Cumulative Water Injected at fillup [m³]"
            lblQwi_fu.Text = "Initial water injection rate  [m³/d]"
            For i = 1 To NoLayers
                lThickness(i) = lThickness(i) * feettometre
            Next
            GridFill_Layers()
            chartBaseProfile.ChartAreas("ChartArea1").AxisY.Title = "Production and Injection Rates [ m³/d ]"
            chartSimpleProfile.ChartAreas("ChartArea1").AxisY.Title = "Production and Injection Rates [ m³/d ]"
            lblLayerSTOOIP.Text = "STOOIP [ Mm³ ]"
        End If
    End Sub

    ''' <summary>
    ''' Builds a natural cubic spline from NPoints tabulated points on every call and evaluates it
    ''' at xVal. The parameters are untyped, so the accesses to them are late bound. XRange must be
    ''' strictly increasing, because equal neighbours give a division by zero.
    ''' </summary>
    Private Sub cubic_spline(ByVal XRange, ByVal YRange, ByVal NPoints, ByVal xVal, ByRef yVal)
        ' Support subroutine, not a NIST method per se.

        ' Ref: Physics Computing '92, Proceedings of the Fourth International
        '      Conference on Computational Physics, Prague, Czech Republic,
        '      August 24-28, 1992, R. Gruber and M. Tomassini, Eds, World
        '      Scientific, Singapore, 1993.

        ' This cubic spline interpolation routine is based on a FORTRAN
        ' routine in the book Numerical Recipes in FORTRAN, by Press et al.,
        ' CUP 1982.

        ' Give a table of x and y values, which specify a function, and a
        ' a "t" value, in the sub-interval xVal = XRange(2) to XRange(NPts-1), and 
        ' this sub routine returns yVal, the interpolated value.
        ' The XRange(NPts) values must be monotonically increasing.

        ' Ref: Numerical Recipes in FORTRAN, William H. Press, Saul A. Teukolsky,
        '      William T. Vetterling, and Brian P. Flannery, Cambridge University
        '      Press, 2nd Edition, 1992.
        Dim c As Integer
        Dim i As Integer
        Dim Width As Single
        Dim Term1 As Single
        Dim Term2 As Single
        Dim j As Integer
        Dim k As Integer
        Dim r As Integer
        Dim NPts As Integer
        Dim SecondDeriv() As Double
        Dim x() As Double
        Dim y() As Double
        Dim Sig As Double
        Dim p As Double
        Dim un As Double
        Dim qn As Double
        Dim U() As Double

        ReDim x(NPoints)
        ReDim y(NPoints)
        For c = 1 To NPoints
            x(c) = XRange(c)
            y(c) = YRange(c)
        Next c
        ReDim U(NPoints - 1)
        ReDim SecondDeriv(NPoints)
        NPts = NPoints
        'TASK 01: Calculate the second derivatives for the tabulated function,
        '         using zero second derivatives at end points.
        SecondDeriv(1) = 0#
        U(1) = 0#
        ' Forward sweep of the tridiagonal solve: SecondDeriv(i) holds the elimination coefficient
        ' for now and U(i) the reduced right-hand side. Sig is where x(i) sits between its
        ' neighbours. For example, x = 1, 2, 4 gives Sig = (2-1)/(4-1) = 1/3. At least three
        ' points are needed for this loop to run.
        For i = 2 To (NPts - 1)
            Sig = (x(i) - x(i - 1)) / (x(i + 1) - x(i - 1))
            p = Sig * SecondDeriv(i - 1) + 2#
            SecondDeriv(i) = (Sig - 1#) / p
            U(i) = (y(i + 1) - y(i)) / (x(i + 1) - x(i)) _
               - (y(i) - y(i - 1)) / (x(i) - x(i - 1))
            U(i) = (6.0# * U(i) / (x(i + 1) - x(i - 1)) - Sig * U(i - 1)) / p
        Next i

        qn = 0#
        un = 0#
        SecondDeriv(NPts) = (un - qn * U(NPts - 1)) _
            / (qn * SecondDeriv(NPts - 1) + 1#)
        ' Back substitution turns the stored coefficients into real second derivatives, working
        ' from the end toward the start.
        For k = NPts - 1 To 1 Step -1
            SecondDeriv(k) = SecondDeriv(k) * SecondDeriv(k + 1) + U(k)
        Next k
        '
        'TASK 02: Locate a proper interval in which interpolation is sought.
        '
        r = 1
        j = NPts
        Do
            k = j - r
            If x(k) > xVal Then
                j = k
            Else
                r = k
            End If
            k = j - r
        Loop While k > 1
        'Successful termination.
        Width = x(j) - x(r)
        ' Term1 and Term2 weight the two ends of the chosen interval and sum to 1. For a Width of
        ' 2 with xVal 0.5 past x(r), they are 0.75 and 0.25. At xVal = x(r) the result is exactly
        ' y(r), because the cubic correction vanishes at both ends of the interval.
        Term1 = (x(j) - xVal) / Width
        Term2 = (xVal - x(r)) / Width
        yVal = Term1 * y(r) + Term2 * y(j) + _
                ((Term1 ^ 3.0# - Term1) * SecondDeriv(r) + (Term2 ^ 3.0# - Term2) * SecondDeriv(j)) * Width ^ 2 / 6.0#
    End Sub
    ''' <summary>
    ''' Fills Y2(1..N) with the second derivatives of the cubic spline through X and Y. YP1 and YPN
    ''' are the end slopes, and a value above 0.99E+30 gives a natural, zero-curvature end. Y2 is
    ''' not resized here, so the caller must allocate it to at least N. The result is then passed to
    ''' SPLINT for evaluation.
    ''' </summary>
    Private Sub SPLINE(ByVal X() As Double, ByVal Y() As Double, ByVal N As Integer, ByVal YP1 As Double, ByVal YPN As Double, ByRef Y2() As Double)
        Dim i As Integer
        Dim k As Integer
        Dim p As Double
        Dim qn As Double
        Dim sig As Double
        Dim un As Double
        Dim U() As Double
        ReDim U(N)
        If (YP1 > 0.99E+30) Then
            Y2(1) = 0.0#
            U(1) = 0.0#
        Else
            ' A clamped start fixes the first slope at YP1 by seeding the sweep with -0.5 and a
            ' right-hand side built from the first interval's slope.
            Y2(1) = -0.5
            U(1) = (3.0# / (X(2) - X(1))) * ((Y(2) - Y(1)) / (X(2) - X(1)) - YP1)
        End If

        ' Same forward elimination as in cubic_spline. The slopes of the right and left intervals
        ' are held in a and b.
        For i = 2 To N - 1
            sig = (X(i) - X(i - 1)) / (X(i + 1) - X(i - 1))
            p = sig * Y2(i - 1) + 2.0#
            Y2(i) = (sig - 1.0#) / p
            Dim a As Double = (Y(i + 1) - Y(i)) / (X(i + 1) - X(i))
            Dim b As Double = (Y(i) - Y(i - 1)) / (X(i) - X(i - 1))
            U(i) = (6.0# * (a - b) / (X(i + 1) - X(i - 1)) - sig * U(i - 1)) / p
        Next

        If (YPN > 0.99E+30) Then
            qn = 0.0#
            un = 0.0#
        Else
            ' A clamped end uses qn = 0.5 and the difference between YPN and the last interval's
            ' slope. The natural case leaves both at zero, which makes Y2(N) zero.
            qn = 0.5
            un = (3.0# / (X(N) - X(N - 1))) * (YPN - (Y(N) - Y(N - 1)) / (X(N) - X(N - 1)))
        End If

        Y2(N) = (un - qn * U(N - 1)) / (qn * Y2(N - 1) + 1.0)

        ' Back substitution: each Y2(k) takes its final value from Y2(k+1).
        For k = N - 1 To 1 Step -1
            Y2(k) = Y2(k) * Y2(k + 1) + U(k)
        Next
        U = Nothing
    End Sub
    ''' <summary>
    ''' Evaluates at X the spline whose second derivatives SPLINE stored in Y2A, using the same XA,
    ''' YA and N. Y is written only when a non-zero interval is found.
    ''' </summary>
    Private Sub SPLINT(ByVal XA() As Double, ByVal YA() As Double, ByVal Y2A() As Double, ByVal N As Integer, ByVal X As Double, ByRef Y As Double)
        Dim klo As Double
        Dim khi As Double
        Dim k As Double
        Dim h As Double
        Dim a As Double
        Dim b As Double
        ' We will find the right place in the table by means of bisection
        klo = 1
        khi = N
        Do While khi - klo > 1
            k = (khi + klo) / 2.0
            If (XA(CInt(k)) > X) Then
                khi = k
            Else
                klo = k
            End If
        Loop
        ' klo and khi now bracket the input value of x
        h = XA(CInt(khi)) - XA(CInt(klo))
        ' When the two bracketing x values are equal, h is zero and the sub returns without
        ' touching Y. The caller then keeps whatever Y held before the call.
        If (h = 0.0) Then
            Exit Sub
        Else
            ' Cubic spline polynomial is now evaluated.
            a = (XA(CInt(khi)) - X) / h
            b = (X - XA(CInt(klo))) / h
            Y = a * YA(CInt(klo)) + b * YA(CInt(khi))
            Y = Y + ((a ^ 3 - a) * Y2A(CInt(klo)) + (b ^ 3 - b) * Y2A(CInt(khi))) * h ^ 2 / 6.0
        End If
    End Sub
    ''' <summary>
    ''' For a table YA(j, k) with M rows and N columns along X2A, fits a natural spline along each
    ''' row and stores its second derivatives in Y2A(j, 1..N). Y2A must already be sized to at least
    ''' (M, N). Run this once per table before any SPLIN2 calls.
    ''' </summary>
    Private Sub SPLIE2(ByVal X1A() As Double, ByVal X2A() As Double, ByVal YA(,) As Double, ByVal M As Integer, ByVal N As Integer, ByRef Y2A(,) As Double)
        Dim j As Integer
        Dim k As Integer
        Dim Y2() As Double
        Dim Yt() As Double
        ReDim Yt(N)
        ReDim Y2(N)
        For j = 1 To M
            For k = 1 To N
                ' Each row is copied into the 1-D Yt because SPLINE takes single-dimension arrays.
                ' Y2 is reused for every row since SPLINE overwrites entries 1 to N each time.
                Yt(k) = YA(j, k)
            Next
            SPLINE(X2A, Yt, N, 1.0E+30, 1.0E+30, Y2)
            For k = 1 To N
                Y2A(j, k) = Y2(k)
            Next
        Next
        Y2 = Nothing
        Yt = Nothing
    End Sub
    ''' <summary>
    ''' Two-step interpolation in a table prepared by SPLIE2. First, each of the M rows is evaluated
    ''' at X2 with its stored second derivatives, giving Ya2(j). Then one natural spline through Ya2
    ''' against X1A is fitted and evaluated at X1. For example, a 3-by-4 table gives three row
    ''' values and one three-point spline.
    ''' </summary>
    Private Sub SPLIN2(ByVal X1A() As Double, ByVal X2A() As Double, ByVal YA(,) As Double, ByVal Y2A(,) As Double, ByVal M As Integer, ByVal N As Integer, ByVal X1 As Double, ByVal X2 As Double, ByRef Y As Double)
        Dim j As Integer
        Dim k As Integer
        Dim Y2() As Double
        Dim Yt() As Double
        Dim Ya2() As Double
        ReDim Yt(N)
        ' Y2 is sized to Max(M, N) because it holds a row's N second derivatives first and the M
        ' column ones after.
        ReDim Y2(Max(M, N))
        ReDim Ya2(M)
        For j = 1 To M
            For k = 1 To N
                Yt(k) = YA(j, k)
                Y2(k) = Y2A(j, k)
            Next
            ' Ya2(j) is passed by reference and starts at zero from the ReDim. If SPLINT finds a
            ' zero-width interval, that row contributes zero.
            SPLINT(X2A, Yt, Y2, N, X2, Ya2(j))
        Next
        SPLINE(X1A, Ya2, M, 1.0E+30, 1.0E+30, Y2)
        SPLINT(X1A, Ya2, Y2, M, X1, Y)
        Ya2 = Nothing
        Y2 = Nothing
        Yt = Nothing
    End Sub
End Class
