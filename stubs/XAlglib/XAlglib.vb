' Stand-in for the ALGLIB least-squares fit (XAlglib.lsfit*), which cannot be had here. Written
' from this project's two callers, 003_Profile frmActual.Compute (decline-curve fit) and
' 005_WaterDrive frmLayeredFracFlow.btnBestFit_Click (best-fit fractional-flow curve): they make a
' state from their points, start values and derivative step, set the stop condition, the bounds
' and the scales, fit the model their callback evaluates and read back the coefficients. The fit
' is a bounded Levenberg-Marquardt least-squares fit with the callers' stop condition on the step
' (MathNet.Numerics' own minimiser tests the step relative to its internal bounded parameters, and
' stopped short of the solution on the callers' decline data); MathNet.Numerics does the linear
' algebra, and the Jacobian comes from central differences of the callback with the caller's step.

Imports MathNet.Numerics.LinearAlgebra

Public Class XAlglib

    ''' <summary>The callers' model: func receives the model value at point x for coefficients c.</summary>
    Public Delegate Sub ModelFunction(ByVal c() As Double, ByVal x() As Double, ByRef func As Double, ByVal obj As Object)

    ''' <summary>A progress callback; both callers pass Nothing, and none is called.</summary>
    Public Delegate Sub ProgressFunction(ByVal c() As Double, ByVal func As Double, ByVal obj As Object)

    ''' <summary>What a fit is given and what it found.</summary>
    Public Class lsfitstate
        Friend X(,) As Double
        Friend Y() As Double
        Friend C() As Double
        Friend DiffStep As Double
        Friend EpsF As Double
        Friend EpsX As Double
        Friend MaxIts As Integer
        Friend Lower() As Double
        Friend Upper() As Double
        Friend Scale() As Double
        Friend Info As Integer
        Friend Iterations As Integer
    End Class

    ''' <summary>How the fit went.</summary>
    Public Class lsfitreport
        Public iterationscount As Integer
    End Class

    ''' <summary>Starts a fit of the points (rows of x, values y) from the start coefficients c, with
    ''' derivatives taken numerically with step diffstep.</summary>
    Public Shared Sub lsfitcreatef(ByVal x(,) As Double, ByVal y() As Double, ByVal c() As Double, ByVal diffstep As Double, ByRef state As lsfitstate)
        state = New lsfitstate()
        state.X = x
        state.Y = y
        state.C = CType(c.Clone(), Double())
        state.DiffStep = diffstep
    End Sub

    ''' <summary>Stop condition: epsf on the residual, epsx on the step, maxits iterations (0 = no limit).</summary>
    Public Shared Sub lsfitsetcond(ByVal state As lsfitstate, ByVal epsf As Double, ByVal epsx As Double, ByVal maxits As Integer)
        state.EpsF = epsf
        state.EpsX = epsx
        state.MaxIts = maxits
    End Sub

    ''' <summary>Bounds: lower(i) &lt;= c(i) &lt;= upper(i).</summary>
    Public Shared Sub lsfitsetbc(ByVal state As lsfitstate, ByVal lower() As Double, ByVal upper() As Double)
        state.Lower = lower
        state.Upper = upper
    End Sub

    ''' <summary>Typical magnitude of each coefficient.</summary>
    Public Shared Sub lsfitsetscale(ByVal state As lsfitstate, ByVal s() As Double)
        state.Scale = s
    End Sub

    ''' <summary>Fits func to the state's points: Levenberg-Marquardt steps, each kept within the
    ''' bounds, until a step is no longer than epsx (in units of the scales), the sum of squares
    ''' changes by no more than epsf of itself, maxits steps are taken, or no step lowers it.</summary>
    Public Shared Sub lsfitfit(ByVal state As lsfitstate, ByVal func As ModelFunction, ByVal rep As ProgressFunction, ByVal obj As Object)
        Dim n As Integer = state.C.Length
        Dim m As Integer = state.Y.Length
        Dim k As Integer = state.X.GetLength(1)
        Dim rows(m - 1)() As Double
        For i As Integer = 0 To m - 1
            rows(i) = New Double(k - 1) {}
            For j As Integer = 0 To k - 1
                rows(i)(j) = state.X(i, j)
            Next
        Next

        Dim scale(n - 1) As Double
        Dim fixedAt(n - 1) As Boolean
        For j As Integer = 0 To n - 1
            scale(j) = If(state.Scale IsNot Nothing AndAlso state.Scale(j) > 0, state.Scale(j), 1.0)
            fixedAt(j) = state.Lower IsNot Nothing AndAlso state.Lower(j) >= state.Upper(j)
        Next

        ' Residuals of the model at coefficients p.
        Dim residuals = Function(p() As Double) As Vector(Of Double)
                            Dim r = Vector(Of Double).Build.Dense(m)
                            For i As Integer = 0 To m - 1
                                Dim f As Double = 0
                                func(CType(p.Clone(), Double()), rows(i), f, obj)
                                r(i) = f - state.Y(i)
                            Next
                            Return r
                        End Function

        Dim c() As Double = CType(state.C.Clone(), Double())
        Clamp(state, c)
        Dim res = residuals(c)
        Dim sum As Double = res.DotProduct(res)
        Dim lambda As Double = 0.001
        Dim its As Integer = 0
        state.Info = 7

        Do
            ' Jacobian by central differences with the caller's step, scaled per coefficient.
            Dim jac = Matrix(Of Double).Build.Dense(m, n)
            For j As Integer = 0 To n - 1
                If fixedAt(j) Then Continue For
                Dim h As Double = state.DiffStep * scale(j)
                Dim up() As Double = CType(c.Clone(), Double())
                Dim down() As Double = CType(c.Clone(), Double())
                up(j) += h
                down(j) -= h
                jac.SetColumn(j, (residuals(up) - residuals(down)) / (2 * h))
            Next
            Dim a = jac.TransposeThisAndMultiply(jac)
            Dim g = jac.TransposeThisAndMultiply(res)

            ' Raise the damping until a step lowers the sum of squares.
            Dim accepted As Boolean = False
            Dim trial() As Double = Nothing
            Dim trialRes As Vector(Of Double) = Nothing
            Dim trialSum As Double
            Do While lambda < 1.0E+20
                Dim damped = a.Clone()
                For j As Integer = 0 To n - 1
                    If fixedAt(j) Then
                        damped.ClearRow(j)
                        damped.ClearColumn(j)
                        damped(j, j) = 1
                        g(j) = 0
                    Else
                        damped(j, j) += lambda * Math.Max(a(j, j), 1.0E-12)
                    End If
                Next
                Dim d = damped.Solve(-g)
                trial = CType(c.Clone(), Double())
                For j As Integer = 0 To n - 1
                    If Not Double.IsNaN(d(j)) AndAlso Not Double.IsInfinity(d(j)) Then trial(j) += d(j)
                Next
                Clamp(state, trial)
                trialRes = residuals(trial)
                trialSum = trialRes.DotProduct(trialRes)
                If trialSum < sum Then
                    accepted = True
                    Exit Do
                End If
                lambda *= 10
            Loop
            If Not accepted Then Exit Do

            its += 1
            lambda = Math.Max(lambda / 10, 1.0E-15)
            Dim stepLength As Double = 0
            For j As Integer = 0 To n - 1
                stepLength += ((trial(j) - c(j)) / scale(j)) ^ 2
            Next
            Dim change As Double = sum - trialSum
            c = trial
            res = trialRes
            sum = trialSum

            If Math.Sqrt(stepLength) <= state.EpsX Then
                state.Info = 2
                Exit Do
            End If
            If state.EpsF > 0 AndAlso change <= state.EpsF * Math.Max(sum, 1.0) Then
                state.Info = 1
                Exit Do
            End If
            If state.MaxIts > 0 AndAlso its >= state.MaxIts Then
                state.Info = 5
                Exit Do
            End If
        Loop

        state.C = c
        state.Iterations = its
    End Sub

    ' Keeps the coefficients within their bounds.
    Private Shared Sub Clamp(ByVal state As lsfitstate, ByVal c() As Double)
        If state.Lower Is Nothing Then Return
        For j As Integer = 0 To c.Length - 1
            c(j) = Math.Min(Math.Max(c(j), state.Lower(j)), state.Upper(j))
        Next
    End Sub

    ''' <summary>The fitted coefficients, how the fit stopped (positive: a stop condition was met) and its report.</summary>
    Public Shared Sub lsfitresults(ByVal state As lsfitstate, ByRef info As Integer, ByRef c() As Double, ByRef rep As lsfitreport)
        info = state.Info
        c = CType(state.C.Clone(), Double())
        rep = New lsfitreport()
        rep.iterationscount = state.Iterations
    End Sub

End Class
