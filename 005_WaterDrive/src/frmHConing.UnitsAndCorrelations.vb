' Converts the coning input fields between oilfield and metric units and relabels them, and keeps
' the vertical permeability box and kv/kh ratio in step with the spinner. It also fills two fixed
' coefficient tables and provides cubic spline routines for 1-D and 2-D interpolation on 1-based
' arrays. SPLINE computes second derivatives that SPLINT then evaluates. SPLIE2 prepares per-row
' second derivatives of a grid, and SPLIN2 uses them to interpolate at a point. The conversion
' helpers, the calculate handler, the coefficient arrays and the unit settings belong to other
' parts of this partial class and are shared through its fields.
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms

Partial Friend Class frmHConing
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Input boxes that ConingUnits rescales in place. They are declared WithEvents so that
    ''' handlers in this class can respond to their events.
    ''' </summary>
    Public WithEvents txtWellLength As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtOilZone As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtXe As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtWellRadius As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtYe As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtVertPerm As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtOilFlowRate As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtGOC As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtOWC As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtkh As DevComponents.DotNetBar.Controls.TextBoxX

    ''' <summary>
    ''' Rewrites every length and flow-rate box into the unit system named by AppUnits and switches
    ''' the labels to match. Each call converts whatever is in the boxes at that moment, so a second
    ''' call with the same AppUnits would scale the values again. AppUnits is compared with
    ''' "Oilfield" only; any other string takes the metric branch.
    ''' </summary>
    Private Sub ConingUnits(ByVal AppUnits As String)

        ' Lengths are divided by feettometre on this branch and multiplied by it on the metric
        ' branch, so a round trip restores a value up to the four-decimal rounding.
        If AppUnits = "Oilfield" Then

            lblOilZone.Text = "Thickness of Oil Zone, ft"
            ' Empty boxes are skipped, so a blank input stays blank instead of turning into a
            ' formatted zero, and Double.Parse never sees an empty string. A non-empty box holding
            ' text that cannot be parsed makes Double.Parse throw.
            If txtOilZone.Text <> "" Then
                txtOilZone.Text = Format(Double.Parse(txtOilZone.Text, styles, curC) / feettometre, "N4")
            End If

            lblGOC.Text = "Height - GOC and Well, ft"
            If txtGOC.Text <> "" Then
                txtGOC.Text = Format(Double.Parse(txtGOC.Text, styles, curC) / feettometre, "N4")
            End If

            lblOWC.Text = "Height - OWC and Well, ft"
            If txtOWC.Text <> "" Then
                txtOWC.Text = Format(Double.Parse(txtOWC.Text, styles, curC) / feettometre, "N4")
            End If

            lblWellLength.Text = "Well Length [L], ft"
            If txtWellLength.Text <> "" Then
                txtWellLength.Text = Format(Double.Parse(txtWellLength.Text, styles, curC) / feettometre, "N4")
            End If

            lblWellRadius.Text = "Well Radius, ft"
            If txtWellRadius.Text <> "" Then
                txtWellRadius.Text = Format(Double.Parse(txtWellRadius.Text, styles, curC) / feettometre, "N4")
            End If

            lblXe.Text = "Major Length [xe], ft"
            If txtXe.Text <> "" Then
                txtXe.Text = Format(Double.Parse(txtXe.Text, styles, curC) / feettometre, "N4")
            End If

            lblYe.Text = "Minor Length [ye], ft"
            If txtYe.Text <> "" Then
                txtYe.Text = Format(Double.Parse(txtYe.Text, styles, curC) / feettometre, "N4")
            End If

            ' Only the label changes for Bo, because the value is a reservoir-to-stock volume
            ' ratio in both systems and needs no scaling.
            lblOilBo.Text = "Oil FVF, Bo rb/stb"

            lblOilFlowRate.Text = "Oil Flow Rate, bbl/d"
            If txtOilFlowRate.Text <> "" Then
                ' The rate is multiplied by the same factor that the metric branch divides by, and
                ' it is rounded to two decimals here but four there. For example, 100 m³/d becomes
                ' "628.98" bbl/d, and converting back gives 628.98 / 6.2898104115282 = 99.99983,
                ' shown as "99.9998", so each round trip can drift slightly.
                txtOilFlowRate.Text = Format(Double.Parse(txtOilFlowRate.Text, styles, curC) * 6.2898104115282, "N2")
            End If

            Me.grpCritRate.Text = "Critical Flow Rate, bbl/d"

            Me.grpOptHeight.Text = "Optimum well placement above the OWC, ft"

        Else ' ****************************************************** METRIC UNITS

            lblOilZone.Text = "Thickness of Oil Zone, m"
            If txtOilZone.Text <> "" Then
                txtOilZone.Text = Format(Double.Parse(txtOilZone.Text, styles, curC) * feettometre, "N4")
            End If

            lblGOC.Text = "Height - GOC and Well, m"
            If txtGOC.Text <> "" Then
                txtGOC.Text = Format(Double.Parse(txtGOC.Text, styles, curC) * feettometre, "N4")
            End If

            lblOWC.Text = "Height - OWC and Well, m"
            If txtOWC.Text <> "" Then
                txtOWC.Text = Format(Double.Parse(txtOWC.Text, styles, curC) * feettometre, "N4")
            End If

            lblWellLength.Text = "Well Length [L], m"
            If txtWellLength.Text <> "" Then
                txtWellLength.Text = Format(Double.Parse(txtWellLength.Text, styles, curC) * feettometre, "N4")
            End If

            lblWellRadius.Text = "Well Radius, m"
            If txtWellRadius.Text <> "" Then
                txtWellRadius.Text = Format(Double.Parse(txtWellRadius.Text, styles, curC) * feettometre, "N4")
            End If

            lblXe.Text = "Major Length [xe], m"
            If txtXe.Text <> "" Then
                txtXe.Text = Format(Double.Parse(txtXe.Text, styles, curC) * feettometre, "N4")
            End If

            lblYe.Text = "Minor Length [ye], m"
            If txtYe.Text <> "" Then
                txtYe.Text = Format(Double.Parse(txtYe.Text, styles, curC) * feettometre, "N4")
            End If

            lblOilBo.Text = "Oil FVF, Bo rm³/sm³"

            lblOilFlowRate.Text = "Oil Flow Rate, m³/d"
            If txtOilFlowRate.Text <> "" Then
                ' Division reverses the oilfield multiplication. Keeping four decimals limits the
                ' loss on the way back to metric.
                txtOilFlowRate.Text = Format(Double.Parse(txtOilFlowRate.Text, styles, curC) / 6.2898104115282, "N4")
            End If

            Me.grpCritRate.Text = "Critical Flow Rate, m³/d"

            Me.grpOptHeight.Text = "Optimum well placement above the OWC, m"

        End If

    End Sub

    ''' <summary>
    ''' Mirrors the spinner into txtVertPerm, refreshes the kv/kh ratio, and reruns the calculation
    ''' when the previous one succeeded.
    ''' </summary>
    Private Sub updnkv_ValueChanged(sender As Object, e As EventArgs) Handles updnkv.ValueChanged

        Me.txtVertPerm.Text = updnkv.Value

        Dim kh As Double
        ' The ratio is only rewritten when txtkh parses and both kh and kv are positive. For
        ' example, kv = 10 and kh = 100 gives "0.100000". If this test fails, txtkvkh keeps its
        ' previous text.
        If Double.TryParse(txtkh.Text, styles, curC, kh) AndAlso kh > 0 And updnkv.Value > 0 Then Me.txtkvkh.Text = Format(updnkv.Value / kh, "N6")

        ' Results follow the spinner automatically only after a calculation has already succeeded,
        ' so changing kv before the first successful run does not start one.
        If CalcSuccess = True Then Me.btnCalculate_Click(Me.btnCalculate, New System.EventArgs)

    End Sub

    ''' <summary>
    ''' Computes the second derivatives Y2(1..N) of a cubic spline through the points (X(i), Y(i)),
    ''' using 1-based indexing with index 0 unused. X must be strictly increasing, since equal
    ''' neighbours divide by zero. Y2 must already hold at least N+1 elements. YP1 and YPN are the
    ''' end slopes; a value above 0.99E+30 selects a natural end, where the second derivative is
    ''' zero. The result feeds SPLINT.
    ''' </summary>
    Private Sub SPLINE(ByVal X() As Double, ByVal Y() As Double, ByVal N As Integer, ByVal YP1 As Double,
                    ByVal YPN As Double, ByRef Y2() As Double)

        Dim I As Integer
        Dim K As Integer
        Dim SIG As Double
        Dim P As Double
        Dim QN As Double
        Dim UN As Double
        Dim U(N) As Double

        ' A natural start fixes the first second derivative at zero. Otherwise, the first row of
        ' the tridiagonal system is built from the given slope YP1.
        If YP1 > 0.99E+30 Then
            Y2(1) = 0.0
            U(1) = 0.0
        Else
            Y2(1) = -0.5
            U(1) = (3.0 / (X(2) - X(1))) * ((Y(2) - Y(1)) / (X(2) - X(1)) - YP1)
        End If

        ' The forward sweep eliminates the sub-diagonal of the tridiagonal system. Y2 temporarily
        ' holds the decomposition factors and U holds the transformed right-hand side.
        For I = 2 To N - 1
            SIG = (X(I) - X(I - 1)) / (X(I + 1) - X(I - 1))
            P = SIG * Y2(I - 1) + 2.0
            Y2(I) = (SIG - 1.0) / P
            U(I) = (6.0 * ((Y(I + 1) - Y(I)) / (X(I + 1) - X(I)) - (Y(I) - Y(I - 1)) / (X(I) - X(I - 1))) / (X(I + 1) -
                       X(I - 1)) - SIG * U(I - 1)) / P
        Next

        If YPN > 0.99E+30 Then
            QN = 0.0
            UN = 0.0
        Else
            QN = 0.5
            UN = (3.0 / (X(N) - X(N - 1))) * (YPN - (Y(N) - Y(N - 1)) / (X(N) - X(N - 1)))
        End If

        ' The last row combines the end condition with the final forward-sweep values, which gives
        ' Y2(N) directly.
        Y2(N) = (UN - QN * U(N - 1)) / (QN * Y2(N - 1) + 1.0)

        ' Back-substitution turns the stored factors in Y2 into the actual second derivatives,
        ' working from N-1 down to 1.
        For K = N - 1 To 1 Step -1
            Y2(K) = Y2(K) * Y2(K + 1) + U(K)
        Next

        U = Nothing

    End Sub

    ''' <summary>
    ''' Evaluates at X the cubic spline defined by XA, YA and the second derivatives from SPLINE,
    ''' and writes the result to Y. XA must be ascending. For X outside XA(1)..XA(N), the first or
    ''' last interval's cubic is extrapolated.
    ''' </summary>
    Private Sub SPLINT(ByVal XA() As Double, ByVal YA() As Double, ByVal Y2A() As Double, ByVal N As Integer,
                     ByVal X As Double, ByRef Y As Double)

        Dim KLO As Integer
        Dim KHI As Integer
        Dim K As Integer
        Dim H As Double
        Dim A As Double
        Dim B As Double

        KLO = 1
        KHI = N

        ' Bisection narrows KLO..KHI to adjacent points that bracket X. For example, with XA =
        ' 0.25, 0.5, 0.75, 1.0 and X = 0.6: K=2 gives XA(2)=0.5 ≤ 0.6, so KLO=2; K=3 gives
        ' XA(3)=0.75 > 0.6, so KHI=3, and the loop stops.
        While KHI - KLO > 1
            K = (KHI + KLO) \ 2
            If XA(K) > X Then
                KHI = K
            Else
                KLO = K
            End If
        End While

        H = XA(KHI) - XA(KLO)
        ' Equal abscissae would divide by zero, so the routine returns early and Y keeps whatever
        ' value the caller passed in.
        If H = 0.0 Then
            Exit Sub
        End If

        ' A and B are the linear weights for the interval. In the example above, H = 0.25, A =
        ' (0.75 − 0.6)/0.25 = 0.6 and B = 0.4.
        A = (XA(KHI) - X) / H
        B = (X - XA(KLO)) / H
        Y = A * YA(KLO) + B * YA(KHI)
        ' Adds the cubic correction from the second derivatives. It vanishes at both interval
        ' ends, because there A or B is 0 or 1, so the spline still passes through the tabulated
        ' points.
        Y = Y + ((A ^ 3.0 - A) * Y2A(KLO) + (B ^ 3.0 - B) * Y2A(KHI)) * (H ^ 2.0) / 6.0

    End Sub

    ''' <summary>
    ''' Prepares a 2-D table for SPLIN2. Each row J of YA(1..M, 1..N) is splined along X2A with
    ''' natural ends, and the row's second derivatives are stored in Y2A(J, 1..N). Y2A must already
    ''' be dimensioned at least (M, N). This must run again whenever YA changes, before any SPLIN2
    ''' call.
    ''' </summary>
    Private Sub SPLIE2(ByVal X1A() As Double, ByVal X2A() As Double, ByVal YA(,) As Double, ByVal M As Integer,
                    ByVal N As Integer, ByRef Y2A(,) As Double)

        Dim J, K As Integer

        Dim Y2(N) As Double
        Dim YTMP(N) As Double

        For J = 1 To M
            For K = 1 To N
                YTMP(K) = YA(J, K)
            Next
            ' Y2 is reused for every row. SPLINE overwrites entries 1..N on each call, so no
            ' values carry over between rows.
            SPLINE(X2A, YTMP, N, 1.0E+30, 1.0E+30, Y2)
            For K = 1 To N
                Y2A(J, K) = Y2(K)
            Next
        Next
        Y2 = Nothing
        YTMP = Nothing

    End Sub

    ''' <summary>
    ''' Interpolates the grid YA at the point (X1, X2) using the row second derivatives from SPLIE2.
    ''' Each row is first evaluated at X2, then a natural spline is fitted through those M values
    ''' along X1A and evaluated at X1. The temporary arrays are sized by N but indexed up to M, so M
    ''' must not exceed N.
    ''' </summary>
    Private Sub SPLIN2(ByVal X1A() As Double, ByVal X2A() As Double, ByVal YA(,) As Double, ByVal Y2A(,) As Double,
                     ByVal M As Integer, ByVal N As Integer, ByVal X1 As Double, ByVal X2 As Double, ByRef Y As Double)

        Dim J, K As Integer
        Dim YTMP(N) As Double
        Dim Y2TMP(N) As Double
        Dim YYTMP(N) As Double

        For J = 1 To M
            For K = 1 To N
                YTMP(K) = YA(J, K)
                Y2TMP(K) = Y2A(J, K)
            Next

            ' Each row's value at X2 lands in YYTMP(J), forming a column of M values along the
            ' first coordinate.
            SPLINT(X2A, YTMP, Y2TMP, N, X2, YYTMP(J))

        Next

        ' Y2TMP is reused for the column spline, since the row data it held is no longer needed
        ' once the loop has finished.
        SPLINE(X1A, YYTMP, M, 1.0E+30, 1.0E+30, Y2TMP)
        SPLINT(X1A, YYTMP, Y2TMP, M, X1, Y)

        YYTMP = Nothing
        Y2TMP = Nothing
        YTMP = Nothing

    End Sub

    ''' <summary>
    ''' Fills ten rows of fixed coefficients keyed by DensD, which runs from 0.2 to 2.0 in steps of
    ''' 0.2. C0, C1a, C2 and C3 at index i belong to DensD(i). The arrays are dimensioned elsewhere,
    ''' and index 0 is left unset.
    ''' </summary>
    Private Sub Get_PapatValues()

        DensD(1) = 0.2
        C0(1) = -2.9494
        C1a(1) = -0.94654
        C2(1) = -0.0028369
        C3(1) = -0.029879

        DensD(2) = 0.4
        C0(2) = -2.9473
        C1a(2) = -0.93007
        C2(2) = 0.016244
        C3(2) = -0.049687

        DensD(3) = 0.6
        C0(3) = -2.9484
        C1a(3) = -0.9805
        C2(3) = 0.050875
        C3(3) = -0.046258

        DensD(4) = 0.8
        C0(4) = -2.9447
        C1a(4) = -1.0332
        C2(4) = 0.075238
        C3(4) = -0.038897

        DensD(5) = 1.0
        C0(5) = -2.9351
        C1a(5) = -1.0678
        C2(5) = 0.088277
        C3(5) = -0.034931

        DensD(6) = 1.2
        C0(6) = -2.9218
        C1a(6) = -1.0718
        C2(6) = 0.091371
        C3(6) = -0.040743

        DensD(7) = 1.4
        C0(7) = -2.9162
        C1a(7) = -1.0716
        C2(7) = 0.093986
        C3(7) = -0.042933

        DensD(8) = 1.6
        C0(8) = -2.9017
        C1a(8) = -1.0731
        C2(8) = 0.094943
        C3(8) = -0.048212

        DensD(9) = 1.8
        C0(9) = -2.8917
        C1a(9) = -1.0856
        C2(9) = 0.096654
        C3(9) = -0.046621

        DensD(10) = 2.0
        C0(10) = -2.8826
        C1a(10) = -1.1103
        C2(10) = 0.10094
        C3(10) = -0.040963


        ' The second set, C0B through C3B, has no key array of its own. It uses the same indices 1
        ' to 10 as DensD.
        C0B(1) = 0.507
        C1B(1) = -0.0126
        C2B(1) = 0.01055
        C3B(1) = -0.002483

        C0B(2) = 0.504
        C1B(2) = -0.0159
        C2B(2) = 0.01015
        C3B(2) = -0.000096

        C0B(3) = 0.503
        C1B(3) = -0.0095
        C2B(3) = 0.00624
        C3B(3) = -0.000424

        C0B(4) = 0.502
        C1B(4) = -0.0048
        C2B(4) = 0.00292
        C3B(4) = -0.000148

        C0B(5) = 0.5
        C1B(5) = -0.0001
        C2B(5) = 0.00004
        C3B(5) = 0.000009

        C0B(6) = 0.497
        C1B(6) = 0.0042
        C2B(6) = -0.0026
        C3B(6) = 0.000384

        C0B(7) = 0.495
        C1B(7) = 0.0116
        C2B(7) = -0.00557
        C3B(7) = -0.000405

        C0B(8) = 0.493
        C1B(8) = 0.0178
        C2B(8) = -0.00811
        C3B(8) = -0.000921

        C0B(9) = 0.49
        C1B(9) = 0.0231
        C2B(9) = -0.0102
        C3B(9) = -0.001242

        C0B(10) = 0.488
        C1B(10) = 0.0277
        C2B(10) = -0.01189
        C3B(10) = -0.001467

    End Sub

    ''' <summary>
    ''' Loads a fixed 4 × 41 grid. x_val holds 0.25 to 1.0 in steps of 0.25, y_val holds −2.0 to 2.0
    ''' in steps of 0.1, and z_val(i, j) is the value at (x_val(i), y_val(j)). Both key arrays are
    ''' strictly ascending, as SPLINT's bisection requires.
    ''' </summary>
    Private Sub Get_OzkanValues()

        x_val(1) = 0.25
        x_val(2) = 0.5
        x_val(3) = 0.75
        x_val(4) = 1.0

        ' z_val's first index runs over x_val and its second over y_val. This matches the YA(J, K)
        ' layout that SPLIE2 and SPLIN2 use, with M = 4 rows and N = 41 columns, which satisfies M
        ' ≤ N.
        y_val(1) = -2.0
        z_val(1, 1) = -1.313788245
        z_val(2, 1) = -0.440376203
        z_val(3, 1) = 0.030346442
        z_val(4, 1) = 0.216185169
        y_val(2) = -1.9
        z_val(1, 2) = -1.319752137
        z_val(2, 2) = -0.44460268
        z_val(3, 2) = 0.030493783
        z_val(4, 2) = 0.218036005
        y_val(3) = -1.8
        z_val(1, 3) = -1.320349782
        z_val(2, 3) = -0.442421757
        z_val(3, 3) = 0.030534597
        z_val(4, 3) = 0.219495121
        y_val(4) = -1.7
        z_val(1, 4) = -1.318661901
        z_val(2, 4) = -0.441158818
        z_val(3, 4) = 0.030495051
        z_val(4, 4) = 0.220577537
        y_val(5) = -1.6
        z_val(1, 5) = -1.315901785
        z_val(2, 5) = -0.441750572
        z_val(3, 5) = 0.030423972
        z_val(4, 5) = 0.221321499
        y_val(6) = -1.5
        z_val(1, 6) = -1.31200909
        z_val(2, 6) = -0.44246028
        z_val(3, 6) = 0.030402937
        z_val(4, 6) = 0.22179744
        y_val(7) = -1.4
        z_val(1, 7) = -1.306128078
        z_val(2, 7) = -0.441329972
        z_val(3, 7) = 0.030559831
        z_val(4, 7) = 0.222119451
        y_val(8) = -1.3
        z_val(1, 8) = -1.296983805
        z_val(2, 8) = -0.437335088
        z_val(3, 8) = 0.031086595
        z_val(4, 8) = 0.22245961
        y_val(9) = -1.2
        z_val(1, 9) = -1.283168969
        z_val(2, 9) = -0.430495066
        z_val(3, 9) = 0.032261661
        z_val(4, 9) = 0.223065352
        y_val(10) = -1.1
        z_val(1, 10) = -1.26335343
        z_val(2, 10) = -0.421355106
        z_val(3, 10) = 0.03447691
        z_val(4, 10) = 0.22427964
        y_val(11) = -1.0
        z_val(1, 11) = -1.236427635
        z_val(2, 11) = -0.41028007
        z_val(3, 11) = 0.038267661
        z_val(4, 11) = 0.226562992
        y_val(12) = -0.9
        z_val(1, 12) = -1.201590482
        z_val(2, 12) = -0.396913775
        z_val(3, 12) = 0.044341812
        z_val(4, 12) = 0.230515235
        y_val(13) = -0.8
        z_val(1, 13) = -1.158391367
        z_val(2, 13) = -0.380000358
        z_val(3, 13) = 0.053600741
        z_val(4, 13) = 0.236893194
        y_val(14) = -0.7
        z_val(1, 14) = -1.106735466
        z_val(2, 14) = -0.357592396
        z_val(3, 14) = 0.067140121
        z_val(4, 14) = 0.246618407
        y_val(15) = -0.6
        z_val(1, 15) = -1.046860522
        z_val(2, 15) = -0.327530938
        z_val(3, 15) = 0.086214965
        z_val(4, 15) = 0.260766853
        y_val(16) = -0.5
        z_val(1, 16) = -0.97929269
        z_val(2, 16) = -0.288007315
        z_val(3, 16) = 0.112153004
        z_val(4, 16) = 0.280531386
        y_val(17) = -0.4
        z_val(1, 17) = -0.904788239
        z_val(2, 17) = -0.238014981
        z_val(3, 17) = 0.146208297
        z_val(4, 17) = 0.3071487
        y_val(18) = -0.3
        z_val(1, 18) = -0.82426718
        z_val(2, 18) = -0.177559669
        z_val(3, 18) = 0.189366145
        z_val(4, 18) = 0.341787683
        y_val(19) = -0.2
        z_val(1, 19) = -0.738744135
        z_val(2, 19) = -0.107590081
        z_val(3, 19) = 0.242138135
        z_val(4, 19) = 0.385406144
        y_val(20) = -0.1
        z_val(1, 20) = -0.64926103
        z_val(2, 20) = -0.02970518
        z_val(3, 20) = 0.304410088
        z_val(4, 20) = 0.438596664
        y_val(21) = 0.0
        z_val(1, 21) = -0.556825448
        z_val(2, 21) = 0.05424188
        z_val(3, 21) = 0.375406736
        z_val(4, 21) = 0.501455227
        y_val(22) = 0.1
        z_val(1, 22) = -0.462357739
        z_val(2, 22) = 0.142506536
        z_val(3, 22) = 0.45380363
        z_val(4, 22) = 0.573510989
        y_val(23) = 0.2
        z_val(1, 23) = -0.366649244
        z_val(2, 23) = 0.233677355
        z_val(3, 23) = 0.537960453
        z_val(4, 23) = 0.653746039
        y_val(24) = 0.3
        z_val(1, 24) = -0.270333248
        z_val(2, 24) = 0.326722497
        z_val(3, 24) = 0.62620215
        z_val(4, 24) = 0.740710424
        y_val(25) = 0.4
        z_val(1, 25) = -0.173869525
        z_val(2, 25) = 0.420891896
        z_val(3, 25) = 0.717063245
        z_val(4, 25) = 0.832708891
        y_val(26) = 0.5
        z_val(1, 26) = -0.077542625
        z_val(2, 26) = 0.51556388
        z_val(3, 26) = 0.809438439
        z_val(4, 26) = 0.928014858
        y_val(27) = 0.6
        z_val(1, 27) = 0.018526731
        z_val(2, 27) = 0.610141194
        z_val(3, 27) = 0.902626572
        z_val(4, 27) = 1.025063564
        y_val(28) = 0.7
        z_val(1, 28) = 0.114358478
        z_val(2, 28) = 0.704072127
        z_val(3, 28) = 0.996289704
        z_val(4, 28) = 1.122589687
        y_val(29) = 0.8
        z_val(1, 29) = 0.210080367
        z_val(2, 29) = 0.797007313
        z_val(3, 29) = 1.090362889
        z_val(4, 29) = 1.2196965
        y_val(30) = 0.9
        z_val(1, 30) = 0.305888277
        z_val(2, 30) = 0.889025221
        z_val(3, 30) = 1.184946808
        z_val(4, 30) = 1.315863369
        y_val(31) = 1.0
        z_val(1, 31) = 0.402003266
        z_val(2, 31) = 0.98079989
        z_val(3, 31) = 1.280204208
        z_val(4, 31) = 1.410909767
        y_val(32) = 1.1
        z_val(1, 32) = 0.498629681
        z_val(2, 32) = 1.073571395
        z_val(3, 32) = 1.376270015
        z_val(4, 32) = 1.504936465
        y_val(33) = 1.2
        z_val(1, 33) = 0.595919364
        z_val(2, 33) = 1.168829232
        z_val(3, 33) = 1.473177382
        z_val(4, 33) = 1.598261005
        y_val(34) = 1.3
        z_val(1, 34) = 0.69394779
        z_val(2, 34) = 1.267728458
        z_val(3, 34) = 1.57079836
        z_val(4, 34) = 1.691358737
        y_val(35) = 1.4
        z_val(1, 35) = 0.792708639
        z_val(2, 35) = 1.37040456
        z_val(3, 35) = 1.668797201
        z_val(4, 35) = 1.784815142
        y_val(36) = 1.5
        z_val(1, 36) = 0.892134123
        z_val(2, 36) = 1.475494377
        z_val(3, 36) = 1.76659527
        z_val(4, 36) = 1.879291135
        y_val(37) = 1.6
        z_val(1, 37) = 0.992149061
        z_val(2, 37) = 1.580258008
        z_val(3, 37) = 1.86334835
        z_val(4, 37) = 1.975500661
        y_val(38) = 1.7
        z_val(1, 38) = 1.092767489
        z_val(2, 38) = 1.681686129
        z_val(3, 38) = 1.957938856
        z_val(4, 38) = 2.074198856
        y_val(39) = 1.8
        z_val(1, 39) = 1.194241298
        z_val(2, 39) = 1.778842329
        z_val(3, 39) = 2.048986873
        z_val(4, 39) = 2.176178795
        y_val(40) = 1.9
        z_val(1, 40) = 1.297271164
        z_val(2, 40) = 1.876433528
        z_val(3, 40) = 2.134884292
        z_val(4, 40) = 2.28227514
        y_val(41) = 2.0
        z_val(1, 41) = 1.403290747
        z_val(2, 41) = 1.989258826
        z_val(3, 41) = 2.21385539
        z_val(4, 41) = 2.393373429
    End Sub

    ''' <summary>
    ''' One handler serves both the Exit and Close buttons. Both simply close the form.
    ''' </summary>
    Private Sub btnExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnExit.Click, btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Captures the form's client area through captureForm and places the bitmap on the clipboard.
    ''' </summary>
    Private Sub btnScreen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnScreen.Click
        Dim screenCapture As System.Drawing.Bitmap = captureForm(Me, area.clientRectangle)
        ' Passing True keeps the image on the clipboard after the application exits. The
        ' confirmation message is shown whenever this call returns without an exception.
        Clipboard.SetDataObject(screenCapture, True)
        Windows.Forms.MessageBox.Show("Active Screen Successfully Captured to Clipboard", APP_NAME,
                                      MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
