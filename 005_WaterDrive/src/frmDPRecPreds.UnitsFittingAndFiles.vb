' Handles unit switching, numerical fitting and interpolation, and file open/save for the
' recovery-prediction form. Choosing a unit system saves it to settings and rescales the rate and
' in-place volume boxes by a single factor. The math region holds 1-based cubic-spline and
' rational interpolators, plus a damped least-squares fit. In that fit, LMFit drives LMIter, which
' builds its matrices with LMAlpha from LMGetVals derivatives of the polynomial FitPoly_fw and
' solves them with GaussJordan, all working on form-level state (DataX, DataY, NPts, Params,
' NTerms, YAutoScaler, GoneWrong) rather than arguments. The save and open handlers record the
' chosen path, add it to the recent-file list and hand off to SaveData or LoadData; opening clears
' the form with FileNew first.
Option Explicit On
Option Strict Off

Imports System.IO
Imports System.Math

Partial Friend Class frmDPRecPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region " DECLARATIONS "

    ''' <summary>
    ''' Dialog fields reused across clicks, so settings applied in one handler persist into the next
    ''' use.
    ''' </summary>
    Private WithEvents sdlgTextFile As System.Windows.Forms.SaveFileDialog
    Private WithEvents odlgTextFile As System.Windows.Forms.OpenFileDialog

#End Region

#Region " APPLICATION UNITS "

    ' Implements Application Units
    Private Sub cboAppUnits_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAppUnits.SelectedIndexChanged
        ' Each branch runs only when the selection differs from the current AppUnits, so
        ' reselecting the same system never converts the values a second time.
        If cboAppUnits.SelectedIndex = 0 And AppUnits <> "Oilfield" Then
            ' Change to Oilfield Units 
            AppUnits = "Oilfield"
            ' Persisting the choice lets later sessions start in the same unit system.
            My.Settings.AppUnits = AppUnits
            DPUnits(AppUnits)
        ElseIf cboAppUnits.SelectedIndex = 1 And AppUnits <> "Metric" Then
            ' Change to Metric Units 
            AppUnits = "Metric"
            My.Settings.AppUnits = AppUnits
            DPUnits(AppUnits)
        End If
    End Sub

    ''' <summary>
    ''' Converts with one factor: multiplying going to Oilfield and dividing going to Metric, so a
    ''' round trip returns the original value to within the six decimals kept by "N6". Empty boxes
    ''' are left empty.
    ''' </summary>
    Private Sub DPUnits(ByVal AppUnits As String)

        ' Bo and Bw are only relabelled in both branches; their values stay as typed.
        If AppUnits = "Oilfield" Then
            lblQi.Text = "Injection Rate [mstb/d]"
            ' Injection Rate
            If txtQi.Text <> "" Then
                ' Parsing uses the shared number style and culture, so the text must already be in
                ' that culture's format.
                txtQi.Text = Format((Double.Parse(txtQi.Text, _Shared.styles, _Shared.curC) * 6.2898104115282), "N6")
            End If
            ' STOOIP
            lblSTOOIP.Text = "STOOIP [mmstb]"
            If txtSTOOIP.Text <> "" Then
                txtSTOOIP.Text = Format((Double.Parse(txtSTOOIP.Text, _Shared.styles, _Shared.curC) * 6.2898104115282), "N6")
            End If
            ' Oil FVF 
            lblBo.Text = "Oil FVF, Bo [rb/stb]"
            ' Water FVF 
            lblBw.Text = "Water FVF, Bw [rb/stb]"
        Else
            ' Injection Rate
            lblQi.Text = "Injection Rate [ksm³/d]"
            If txtQi.Text <> "" Then
                txtQi.Text = Format((Double.Parse(txtQi.Text, _Shared.styles, _Shared.curC) / 6.2898104115282), "N6")
            End If
            ' STOOIP
            lblSTOOIP.Text = "STOOIP [MMm³]"
            If txtSTOOIP.Text <> "" Then
                txtSTOOIP.Text = Format((Double.Parse(txtSTOOIP.Text, _Shared.styles, _Shared.curC) / 6.2898104115282), "N6")
            End If
            ' Oil FVF 
            lblBo.Text = "Oil FVF, Bo [rm³/sm³]"
            ' Water FVF
            lblBw.Text = "Water FVF, Bw [rm³/sm³]"
        End If

    End Sub

#End Region

#Region " MATH "

    ''' <summary>
    ''' Computes second derivatives Y2(1..N) of a cubic spline through 1-based points X(1..N),
    ''' Y(1..N); X must be strictly increasing or the divisions below fail. SPLINT then uses Y2 to
    ''' evaluate. An end slope above 0.99e30 selects a natural end (second derivative zero); any
    ''' other value clamps the first derivative there.
    ''' </summary>
    Private Sub SPLINE(ByVal X() As Double, ByVal Y() As Double, ByVal N As Integer, ByVal YP1 As Double, ByVal YPN As Double, ByRef Y2() As Double)

        Dim p As Double, QN As Double, SIG As Double, UN As Double, i As Integer, k As Integer
        Dim U() As Double

        ' U holds the forward-sweep terms of the tridiagonal solve; it is sized N so indexes 1..N
        ' fit.
        ReDim U(N)
        'LOOP THROUGH DATA
        If YP1 > 0.99 * 10 ^ 30 Then
            Y2(1) = 0.0#
            U(1) = 0.0#
        Else
            Y2(1) = -0.5
            U(1) = (3.0# / (X(2) - X(1))) * ((Y(2) - Y(1)) / (X(2) - X(1)) - YP1)
        End If

        ' Forward elimination of the tridiagonal system. For X = 0, 1, 3 at i = 2, SIG = (1 − 0) /
        ' (3 − 0) = 1/3, the relative position of the middle point.
        For i = 2 To N - 1
            SIG = (X(i) - X(i - 1)) / (X(i + 1) - X(i - 1))
            p = SIG * Y2(i - 1) + 2.0#
            Y2(i) = (SIG - 1.0#) / p
            UN = (Y(i + 1) - Y(i)) / (X(i + 1) - X(i))
            QN = (Y(i) - Y(i - 1)) / (X(i) - X(i - 1))
            U(i) = (6.0# * (UN - QN) / (X(i + 1) - X(i - 1)) - SIG * U(i - 1)) / p
        Next i

        If YPN > 0.99 * 10 ^ 30 Then
            QN = 0.0#
            UN = 0.0#
        Else
            QN = 0.5
            UN = (3.0# / (X(N) - X(N - 1))) * (YPN - (Y(N) - Y(N - 1)) / (X(N) - X(N - 1)))
        End If

        ' The last equation closes the system using the end condition chosen above.
        Y2(N) = (UN - QN * U(N - 1)) / (QN * Y2(N - 1) + 1.0#)

        ' Back-substitution turns the stored factors in Y2 into the final second derivatives,
        ' running from N−1 down to 1.
        For k = N - 1 To 1 Step -1
            Y2(k) = Y2(k) * Y2(k + 1) + U(k)
        Next

        U = Nothing
    End Sub

    ''' <summary>
    ''' Evaluates the spline at X using tables from SPLINE. Bisection narrows KLO..KHI to the
    ''' adjacent pair bracketing X, so each call costs about log2(N) steps; for XA = 1..5 and X =
    ''' 2.5, K = 3 sets KHI = 3, then K = 2 sets KLO = 2.
    ''' </summary>
    Private Sub SPLINT(ByVal XA() As Double, ByVal YA() As Double, ByVal Y2A() As Double, _
                       ByVal N As Integer, ByVal X As Double, ByRef Y As Double)
        Dim a As Double, B As Double, H As Double, KHI As Double, KLO As Double, K As Double

        KLO = 1.0#
        KHI = N
        Do While (KHI - KLO > 1)
            K = (KHI + KLO) / 2
            If (XA(K) > X) Then
                KHI = K
            Else
                KLO = K
            End If
        Loop 'KHI-KLO.
        H = XA(KHI) - XA(KLO)
        If H = 0.0# Then
            'Can't have two XA values the same
        Else
            ' a and B are the linear weights of the two bracket ends; at the midpoint both are 0.5
            ' and each cubic correction factor is 0.125 − 0.5 = −0.375.
            a = (XA(KHI) - X) / H
            B = (X - XA(KLO)) / H
            Y = a * YA(KLO) + B * YA(KHI) + ((a ^ 3 - a) * Y2A(KLO) + (B ^ 3 - B) * Y2A(KHI)) * (H ^ 2) / 6.0#
        End If
    End Sub

    ''' <summary>
    ''' Prepares a 2-D spline: for each of the M rows of YA it fits a natural spline along X2A and
    ''' stores the second derivatives row by row in Y2A for SPLIN2. X1A is not used here.
    ''' </summary>
    Private Sub SPLIE2(ByVal X1A() As Double, ByVal X2A() As Double, ByVal YA(,) As Double, _
                       ByVal M As Integer, ByVal N As Integer, ByRef Y2A(,) As Double)

        Dim j As Integer, K As Integer
        Dim Y2() As Double, YTMP() As Double

        ' Row buffers are reused for every row to avoid reallocating inside the loop.
        ReDim YTMP(N), Y2(N)

        For j = 1 To M
            For K = 1 To N
                YTMP(K) = YA(j, K)
            Next
            SPLINE(X2A, YTMP, N, 1.0E+30, 1.0E+30, Y2)
            For K = 1 To N
                Y2A(j, K) = Y2(K)
            Next
        Next

        Y2 = Nothing
        YTMP = Nothing
    End Sub

    ''' <summary>
    ''' Bicubic-spline lookup: each row is first evaluated at X2 with its precomputed Y2A, then a
    ''' fresh natural spline through those M results along X1A is evaluated at X1 to give Y.
    ''' </summary>
    Private Sub SPLIN2(ByVal X1A() As Double, ByVal X2A() As Double, ByVal YA(,) As Double, _
                        ByVal Y2A(,) As Double, ByVal M As Integer, ByVal N As Integer, _
                        ByVal X1 As Double, ByVal X2 As Double, ByRef Y As Double)

        Dim j As Integer, K As Integer
        Dim YTMP() As Double, Y2TMP() As Double, YYTMP() As Double
        ReDim YTMP(N), Y2TMP(N), YYTMP(N)

        For j = 1 To M
            For K = 1 To N
                YTMP(K) = YA(j, K)
                Y2TMP(K) = Y2A(j, K)
            Next K
            SPLINT(X2A, YTMP, Y2TMP, N, X2, YYTMP(j))
        Next j

        SPLINE(X1A, YYTMP, M, 1.0E+30, 1.0E+30, Y2TMP)
        SPLINT(X1A, YYTMP, Y2TMP, M, X1, Y)

        YYTMP = Nothing
        Y2TMP = Nothing
        YTMP = Nothing

    End Sub

    ''' <summary>
    ''' Rational-function interpolation through N 1-based points, returning the estimate Y and DY,
    ''' the size of the last correction added, as an error indication. C and D hold the tableau
    ''' differences updated column by column.
    ''' </summary>
    Private Sub RATINT(ByVal XA() As Double, ByVal YA() As Double, ByVal N As Integer, ByVal X As Double, ByRef Y As Double, ByRef DY As Double)
        Dim TINY As Double = 1.0E-25
        Dim m, i As Integer
        Dim C() As Double, D() As Double
        Dim DD, H, HH, NS, T, W As Double
        ReDim C(N), D(N)

        NS = 1
        ' HH tracks the closest node so far; NS ends as the index of the node nearest X, which
        ' seeds Y.
        HH = Abs(X - XA(1))
        For i = 1 To N
            H = Abs(X - XA(i))
            ' X landing exactly on a node returns that node's value with zero error, avoiding a
            ' division by zero later.
            If H = 0 Then
                Y = YA(i)
                DY = 0.0#
                D = Nothing
                C = Nothing
                Exit Sub
            ElseIf H < HH Then
                NS = i
                HH = H
            End If

            C(i) = YA(i)
            ' TINY keeps D away from exact zero, which would otherwise produce a 0/0 in the first
            ' column.
            D(i) = YA(i) + TINY
        Next i

        Y = YA(NS)
        NS = NS - 1
        For m = 1 To N - 1
            For i = 1 To N - m
                W = C(i + 1) - D(i)
                H = XA(i + m) - X
                T = (XA(i) - X) * D(i) / H
                DD = T - C(i + 1)
                ' A zero denominator marks a pole of the rational function at X; the routine
                ' returns with the estimate built so far.
                If DD = 0.0# Then
                    Exit Sub
                End If
                DD = W / DD
                D(i) = C(i + 1) * DD
                C(i) = T * DD
            Next i
            ' The next correction is taken from C or D depending on which keeps the path through
            ' the tableau closest to the centre around NS.
            If 2.0# * NS < N - m Then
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

    ''' <summary>
    ''' Runs the damped least-squares fit of Params to the data. The first LMIter call with ALamda =
    ''' −1 initialises; later calls each attempt one step. SumSq returns the latest sum of squares
    ''' and Message reports any abnormal stop.
    ''' </summary>
    Private Sub LMFit(ByVal FitTolerance As Double, ByVal NIters As Integer, _
                      ByRef SumSq As Double, ByRef Message As String)
        Dim I As Long, ChiSq As Double, Alpha(,) As Double, ALamda As Double
        Dim SumHistory() As Double, NSame As Long, Bad As Boolean

        ReDim Alpha(NTerms, NTerms), SumHistory(NIters)

        ALamda = -1
        LMIter(SumSq, Alpha, ALamda, Bad)
        If Bad Then
            Message = "There was an error in the Levenberg-Marquardt fit"
            Exit Sub
        End If
        ChiSq = SumSq
        NSame = 0
        For I = 2 To NIters
            LMIter(SumSq, Alpha, ALamda, Bad)
            If Bad Then
                Message = "There was an error in the Levenberg-Marquardt fit"
                Exit Sub
            End If
            ' ALamda starts at 1e-4, is divided by 10 on each accepted step and multiplied by 10
            ' on each rejected one, so passing 0.1 takes several more rejections than acceptances;
            ' that, or a sum of squares below tolerance, ends the loop.
            If ALamda > 0.1 Or SumSq < FitTolerance Then Exit For
            ' An unchanged SumSq on more than three consecutive iterations ends the fit as stuck.
            If ChiSq = SumSq Then
                NSame = NSame + 1
                If NSame > 3 Then
                    Message = "SumSq got stuck: fit probably imperfect"
                    Exit For
                End If
            Else
                NSame = 0
            End If
            ChiSq = SumSq
            SumHistory(I - 1) = SumSq
        Next I
        If I > NIters Then Message = "No conversion after Max Iters"
        NIters = I - 1
    End Sub

    ''' <summary>
    ''' One damped step. Static arrays keep the best chi-square, the right-hand side and trial
    ''' values between calls, and hold at most 50 terms. The diagonal of a copy of Alpha is scaled
    ''' by (1 + ALamda), the system is solved, and the trial parameters are kept only if they lower
    ''' the chi-square.
    ''' </summary>
    Private Sub LMIter(ByRef ChiSq As Double, ByRef Alpha(,) As Double, ByRef ALamda As Double, ByRef Bad As Boolean)

        Static A(50) As Double, OChiSq As Double, Oneda(50) As Double, OneTa(50) As Double
        Dim CopyAlpha(,) As Double
        Dim J As Long, K As Long, L As Long

        ReDim CopyAlpha(NTerms, NTerms)
        If ALamda < 0 Then
            ' Initialize: compute first ChiSq. 
            ALamda = 1 / 10 ^ 4
            LMAlpha(DataX, DataY, NPts, Params, Alpha, Oneda, ChiSq)
            OChiSq = ChiSq
            For J = 1 To NTerms
                OneTa(J) = Params(J)
            Next J
        End If

        ' A(J) keeps a copy of the right-hand side because GaussJordan overwrites Oneda in place.
        For J = 1 To NTerms
            For K = 1 To NTerms
                CopyAlpha(J, K) = Alpha(J, K)
            Next K
            CopyAlpha(J, J) = Alpha(J, J) * (1 + ALamda)
            A(J) = Oneda(J)
        Next J
        GaussJordan(CopyAlpha, NTerms, Oneda, Bad)

        If Bad Then Exit Sub

        If ALamda = 0 Then Exit Sub

        For J = 1 To NTerms
            OneTa(J) = Params(J) + A(J)
        Next J

        ' CopyAlpha and A are reused as output buffers for the trial point, so the accepted Alpha
        ' and Oneda stay intact until an improvement is confirmed.
        LMAlpha(DataX, DataY, NPts, OneTa, CopyAlpha, A, ChiSq)
        If ChiSq < OChiSq Then
            ALamda = 0.1 * ALamda
            OChiSq = ChiSq
            For J = 1 To NTerms
                For K = 1 To NTerms
                    Alpha(J, K) = CopyAlpha(J, K)
                Next K
                Oneda(J) = A(J)
            Next J
            For L = 1 To NTerms
                Params(L) = OneTa(L)
            Next L
        Else
            ' On a rejected step ChiSq is restored to the best value, so the caller never sees a
            ' worse sum.
            ALamda = 10 * ALamda
            ChiSq = OChiSq
        End If

    End Sub

    ''' <summary>
    ''' Gauss–Jordan elimination with full pivoting: A is replaced by its inverse and B by the
    ''' solution. PivOt marks columns already used, and Indxr and Indxc record each pivot's row and
    ''' column so the final loop can undo the column swaps. A zero pivot, or any runtime error, sets
    ''' Bad.
    ''' </summary>
    Private Sub GaussJordan(ByRef A(,) As Double, ByRef N As Integer, ByRef B() As Double, ByRef Bad As Boolean)

        Dim I As Long, J As Long, IcoL As Long, IrOw As Long, K As Long
        Dim BIg As Double, Dum As Double, Pivinv As Double
        Dim PivOt() As Long, Indxc() As Long, Indxr() As Long

        ReDim PivOt(N), Indxc(N), Indxr(N)

        Bad = False
        On Error GoTo IsBad

        ' Each pass picks the largest remaining element in an unused row and column as the pivot,
        ' which limits round-off growth.
        For J = 1 To N
            BIg = 0.0#
            For I = 1 To N
                If PivOt(I) <> 1 Then
                    For K = 1 To N
                        If PivOt(K) = 0 Then
                            If Abs(A(I, K)) >= BIg Then
                                BIg = Abs(A(I, K))
                                IrOw = I
                                IcoL = K
                            End If
                        End If
                    Next K
                End If
            Next I
            PivOt(IcoL) = PivOt(IcoL) + 1
            ' The pivot row is swapped onto the diagonal so that column IcoL is eliminated in
            ' place.
            If IrOw <> IcoL Then
                For I = 1 To N
                    Dum = A(IrOw, I)
                    A(IrOw, I) = A(IcoL, I)
                    A(IcoL, I) = Dum
                Next I
                Dum = B(IrOw)
                B(IrOw) = B(IcoL)
                B(IcoL) = Dum
            End If
            Indxr(J) = IrOw
            Indxc(J) = IcoL
            If A(IcoL, IcoL) = 0 Then
                ' Matrix singular
                Bad = True
                Exit Sub
            End If

            Pivinv = 1.0# / A(IcoL, IcoL)
            A(IcoL, IcoL) = 1.0#
            For I = 1 To N
                A(IcoL, I) = A(IcoL, I) * Pivinv
            Next I
            B(IcoL) = B(IcoL) * Pivinv
            For I = 1 To N
                If I <> IcoL Then
                    Dum = A(I, IcoL)
                    A(I, IcoL) = 0.0#
                    For K = 1 To N
                        A(I, K) = A(I, K) - A(IcoL, K) * Dum
                    Next K
                    B(I) = B(I) - B(IcoL) * Dum
                End If
            Next
        Next J

        ' Columns are swapped back in reverse order of the pivots to restore the inverse's true
        ' ordering.
        For K = N To 1 Step -1
            If Indxr(K) <> Indxc(K) Then
                For I = 1 To N
                    Dum = A(I, Indxr(K))
                    A(I, Indxr(K)) = A(I, Indxc(K))
                    A(I, Indxc(K)) = Dum
                Next I
            End If
        Next K
        Exit Sub

IsBad:
        Bad = True
        On Error GoTo 0

        PivOt = Nothing
        Indxc = Nothing
        Indxr = Nothing
    End Sub

    ''' <summary>
    ''' Builds the linear system for one step: Alpha sums the outer products of the derivatives,
    ''' Beta sums residual times derivative, and Chisq is the unweighted sum of squared residuals
    ''' against Y / YAutoScaler. Only the lower triangle is accumulated; the last loop mirrors it.
    ''' Dyda has room for 20 terms.
    ''' </summary>
    Private Sub LMAlpha(ByRef X() As Double, ByRef Y() As Double, ByRef NData As Integer, _
                        ByRef A() As Double, ByRef Alpha(,) As Double, ByRef Beta() As Double, _
                        ByRef Chisq As Double)
        Dim I As Long, Dyda() As Double, YTemp As Double
        Dim J As Long, K As Long, DY As Double, WT As Double

        ReDim Dyda(20)
        'Compute the Nterms by Nterms matrix alpha, and the
        'Nterms-element vector beta.
        For J = 1 To NTerms
            For K = 1 To J
                Alpha(J, K) = 0.0#
            Next K
            Beta(J) = 0.0#
        Next J

        Chisq = 0.0#
        For I = 1 To NData
            LMGetVals(X(I), A, YTemp, Dyda)
            DY = Y(I) / YAutoScaler - YTemp
            For J = 1 To NTerms
                WT = Dyda(J)
                For K = 1 To J
                    Alpha(J, K) = Alpha(J, K) + WT * Dyda(K)
                Next K
                Beta(J) = Beta(J) + DY * WT
            Next J

            Chisq = Chisq + DY * DY
        Next I
        For J = 2 To NTerms
            For K = 1 To J - 1
                Alpha(K, J) = Alpha(J, K)
            Next K
        Next J

    End Sub

    ''' <summary>
    ''' Returns the scaled model value and its derivatives with respect to each parameter. A runtime
    ''' error, or a value or derivative above 1e6 in magnitude, jumps to TryAgain.
    ''' </summary>
    Private Sub LMGetVals(ByRef X As Double, ByRef A() As Double, ByRef Y As Double, ByRef dYdA() As Double)

        Dim Del As Double, I As Long, P As Double, Ym As Double

        ' get function value at current values
        On Error GoTo TryAgain

        Y = FitPoly_fw(X, A) / YAutoScaler
        If Math.Abs(Y) > 1.0E+06 Then GoTo TryAgain

        For I = 1 To NTerms

            P = A(I)
            ' The step is relative to a nonzero parameter and 1e-7 when P is zero. For P = 2 it is
            ' 2e-7, and the derivative is the central difference (f(P+Del) - f(P-Del)) / (2·Del).
            Del = P * 1.0E-07
            If Del = 0.0# Then Del = 1.0E-07

            A(I) = P - Del
            Ym = FitPoly_fw(X, A) / YAutoScaler
            A(I) = P + Del

            dYdA(I) = 0.5 * (FitPoly_fw(X, A) / YAutoScaler - Ym) / Del
            If Math.Abs(dYdA(I)) > 1.0E+06 Then GoTo TryAgain
            ' Restoring the parameter matters because A is the caller's array, passed ByRef.
            A(I) = P

        Next I
        Exit Sub

' A large, random value with random slopes makes the current trial score very badly so the fit
' rejects it, and GoneWrong records that this happened.
TryAgain:
        ' give function value a random value drastically far from current value
        Y = 10000 + 100 * Rnd()

        For I = 1 To NTerms
            dYdA(I) = Rnd()
        Next I
        GoneWrong = True
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Sixth-degree polynomial in X using P(1)..P(7). For P = 1, 2, 0, 0, 0, 0, 0 and X = 3 it
    ''' gives 1 + 6 = 7.
    ''' </summary>
    Private Function FitPoly_fw(ByVal X As Double, ByRef P() As Double) As Double
        Return (P(1) + P(2) * X + P(3) * X ^ 2 + P(4) * X ^ 3 + P(5) * X ^ 4 + P(6) * X ^ 5 + P(7) * X ^ 6)
    End Function

#End Region

#Region " SAVE DP DATA "

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Saves the current data to a DPR File 
        With Me.sdlgTextFile
            .Title = "Save Dykstra–Parsons Recovery Performance File As ..."
            .AddExtension = True
            .CheckPathExists = True
            .CreatePrompt = False
            .OverwritePrompt = True
            .ValidateNames = True
            .DefaultExt = "DPR"
            .Filter = "Dykstra–Parsons Recovery Data (*.dpr)|*.dpr"
            ' The path is stored in both DPFileName and m_FileName and added to the recent list
            ' before SaveData writes it.
            If Me.sdlgTextFile.ShowDialog() = DialogResult.OK Then
                Cursor = Cursors.WaitCursor
                DPFileName = .FileName
                m_FileName = .FileName
                m_MruList.Add(m_FileName)
                SaveData(m_FileName)
                Cursor = Cursors.Default
            End If
            ' The title is reset afterwards, so other uses of the same dialog show a generic
            ' title.
            .Title = "Save As ..."
        End With
    End Sub

#End Region

#Region " OPEN DP DATA "

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' Loads a DPR File to be evaluated by the program 
        With Me.odlgTextFile
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "DPR"
            .DereferenceLinks = True
            .Filter = "Dykstra–Parsons Recovery Data (*.dpr)|*.dpr"
            .Multiselect = False
            .RestoreDirectory = True
            .ShowHelp = True
            .ShowReadOnly = False
            .Title = "Select a Dykstra–Parsons Recovery Performance File to open"
            .ValidateNames = True
            If .ShowDialog() = DialogResult.OK Then
                Cursor = Cursors.WaitCursor
                ' FileNew clears the form before LoadData fills it, so values from the previous
                ' file do not carry over.
                FileNew()
                DPFileName = .FileName
                m_FileName = .FileName
                m_MruList.Add(m_FileName)
                ' Refreshing the menu bar makes the recent-file entry just added appear
                ' immediately.
                Me.mnuBar.Refresh() 'Refreshes the MRULIST
                LoadData(m_FileName)
                Cursor = Cursors.Default
            End If
        End With
    End Sub

#End Region

#Region " MRU PROCEDURES "

    ''' <summary>
    ''' Opens a file picked from the recent-file list, with the same clear-then-load order as
    ''' btnOpen.
    ''' </summary>
    Private Sub m_MruList_OpenFile(ByVal file_name As String) Handles m_MruList.OpenFile

        Cursor = Cursors.WaitCursor
        FileNew()
        DPFileName = file_name
        LoadData(file_name)
        Me.mnuBar.Refresh() 'Refreshes the MRULIST
        Cursor = Cursors.Default

    End Sub

#End Region


End Class
