' Stand-in for the ALGLIB least-squares fit (XAlglib.lsfit*), which cannot be had here. Written
' from this project's two callers, 003_Profile frmActual.Compute (decline-curve fit) and
' 005_WaterDrive frmLayeredFracFlow.btnBestFit_Click (best-fit fractional-flow curve): they make a
' state from their points, start values and derivative step, set the stop condition, the bounds
' and the scales, fit the model their callback evaluates and read back the coefficients. The
' bounded nonlinear least-squares minimisation is handed on to MathNet.Numerics'
' Levenberg-Marquardt minimiser; the Jacobian comes from central differences of the callback with
' the caller's step.

Imports MathNet.Numerics.LinearAlgebra
Imports MathNet.Numerics.Optimization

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
        state.EpsX = 0.000001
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

    ''' <summary>Fits func to the state's points.</summary>
    Public Shared Sub lsfitfit(ByVal state As lsfitstate, ByVal func As ModelFunction, ByVal rep As ProgressFunction, ByVal obj As Object)
        Dim n As Integer = state.C.Length
        Dim m As Integer = state.Y.Length
        Dim k As Integer = state.X.GetLength(1)

        ' The model is evaluated at point i of the caller's matrix; the minimiser sees only i.
        Dim value = Function(p As Vector(Of Double), i As Double) As Double
                        Dim row(k - 1) As Double
                        For j As Integer = 0 To k - 1
                            row(j) = state.X(CInt(i), j)
                        Next
                        Dim f As Double = 0
                        func(p.ToArray(), row, f, obj)
                        Return f
                    End Function

        Dim gradient = Function(p As Vector(Of Double), i As Double) As Vector(Of Double)
                           Dim g = Vector(Of Double).Build.Dense(n)
                           For j As Integer = 0 To n - 1
                               Dim h As Double = state.DiffStep
                               If state.Scale IsNot Nothing AndAlso state.Scale(j) > 0 Then h *= state.Scale(j)
                               Dim up = p.Clone()
                               Dim down = p.Clone()
                               up(j) += h
                               down(j) -= h
                               g(j) = (value(up, i) - value(down, i)) / (2 * h)
                           Next
                           Return g
                       End Function

        Dim index = Vector(Of Double).Build.Dense(m, Function(i) i)
        Dim observed = Vector(Of Double).Build.DenseOfArray(state.Y)
        Dim model = ObjectiveFunction.NonlinearModel(value, gradient, index, observed, Nothing)

        ' A coefficient whose bounds meet cannot move, so it is held fixed at its start value.
        Dim lower As Vector(Of Double) = Nothing
        Dim upper As Vector(Of Double) = Nothing
        Dim fixedAt As New List(Of Boolean)
        Dim start = Vector(Of Double).Build.DenseOfArray(state.C)
        For j As Integer = 0 To n - 1
            fixedAt.Add(state.Lower IsNot Nothing AndAlso state.Lower(j) >= state.Upper(j))
        Next
        If state.Lower IsNot Nothing Then
            lower = Vector(Of Double).Build.DenseOfArray(state.Lower)
            upper = Vector(Of Double).Build.DenseOfArray(state.Upper)
            For j As Integer = 0 To n - 1
                If fixedAt(j) Then
                    start(j) = state.Lower(j)
                    upper(j) = lower(j) + 1
                Else
                    start(j) = Math.Min(Math.Max(start(j), lower(j)), upper(j))
                End If
            Next
        End If
        Dim scales As Vector(Of Double) = Nothing
        If state.Scale IsNot Nothing Then scales = Vector(Of Double).Build.DenseOfArray(state.Scale)

        Dim maxIts As Integer = If(state.MaxIts > 0, state.MaxIts, -1)
        Dim minimizer As New LevenbergMarquardtMinimizer(0.001, 1.0E-15, state.EpsX, state.EpsF, maxIts)
        Dim result = minimizer.FindMinimum(model, start, lower, upper, scales, fixedAt)

        state.C = result.MinimizingPoint.ToArray()
        state.Iterations = Math.Max(0, result.Iterations)
        Select Case result.ReasonForExit
            Case ExitCondition.Converged : state.Info = 1
            Case ExitCondition.RelativePoints : state.Info = 2
            Case ExitCondition.RelativeGradient, ExitCondition.AbsoluteGradient : state.Info = 4
            Case ExitCondition.ExceedIterations : state.Info = 5
            Case Else : state.Info = 7
        End Select
    End Sub

    ''' <summary>The fitted coefficients, how the fit stopped (positive: a stop condition was met) and its report.</summary>
    Public Shared Sub lsfitresults(ByVal state As lsfitstate, ByRef info As Integer, ByRef c() As Double, ByRef rep As lsfitreport)
        info = state.Info
        c = CType(state.C.Clone(), Double())
        rep = New lsfitreport()
        rep.iterationscount = state.Iterations
    End Sub

End Class
