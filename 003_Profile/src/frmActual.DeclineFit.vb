Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports C1.C1Pdf

Partial Public Class frmActual
    Inherits System.Windows.Forms.Form

    Private Sub Compute(ByVal Qi_val As Double, ByVal Di_val As Double, ByVal n_val As Double)
        'n the number of terms in the function -- otherwise known as k in the documentation
        Dim n As Integer

        'm the number of points
        Dim m As Integer = SelectNumberPoints - 1

        'xData the array of points. Each point holds its x value.
        Dim xData(m, 0) As Double

        'yData the array of function values. NOTE: In the VB.NET translations, yData starts at 0, regardless of Option_base 0 or 1
        Dim yData(m) As Double


        ' Only the first SelectNumberPoints entries of x and y are used, so both arrays need at
        ' least that many elements. Each point becomes a one-column row because ALGLIB takes
        ' points as a matrix.
        For i As Integer = 0 To SelectNumberPoints - 1
            xData(i, 0) = x(i)
            yData(i) = y(i)
        Next

        '  epsf	-	>= 0, the stopping condition (function value change), zero value means it is not used.
        Dim epsf As Double = 0

        '  epsx	-	>= 0, the stopping condition (step length), zero value means algorithm stops after being stuck at some point (no sufficient decrease in function value/gradient length is possible anymore).
        Dim epsx As Double = 0.00001

        'maxits	the maximum number of iterations. If maxits=0, the number of iterations is unlimited.
        Dim maxits As Integer = 0

        Dim info As Integer
        Dim state As XAlglib.lsfitstate = New XAlglib.lsfitstate()
        Dim rep As XAlglib.lsfitreport = New XAlglib.lsfitreport()

        'c	array of initial coefficients.
        Dim c() As Double
        'diffstep	the step used when calculating the numerical derivatives.
        Dim diffstep As Double = 0.00001

        ' 	a	 	the lower bound, a(i)<=x(i).
        ' 	Array whose index goes from 0 to n-1.
        Dim a() As Double


        ' 	b	 	the upper bound, x(i)<=b(i).
        ' 	Array whose index goes from 0 to n-1.
        Dim b() As Double

        Dim s() As Double


        ' Models 0 and 2 fit Di alone, 1 and 3 fit Qi and Di, 4 fits Di and n, and 5 fits all
        ' three. The order here is the order of c that DeclineModel_function receives.
        Select Case model
            Case 0
                n = 1
                ReDim c(n - 1)
                c = {Di_val}
                ReDim a(n - 1)
                a = {-10}
                ReDim b(n - 1)
                b = {10}
                ReDim s(n - 1)
                s = {1}
            Case 1
                n = 2
                ReDim c(n - 1)
                c = {Qi_val, Di_val}
                ReDim a(n - 1)
                ' Qi may only move within a factor of ten of its start. For example, Qi_val = 500
                ' gives bounds 50 to 5000. If Qi_val is 0, both bounds are 0, so Qi cannot move.
                a = {Qi_val * 0.1, -10}
                ReDim b(n - 1)
                b = {Qi_val * 10, 10}
                ReDim s(n - 1)
                s = {1, 1}

            Case 2
                n = 1
                ReDim c(n - 1)
                c = {Di_val}
                ReDim a(n - 1)
                a = {-10}
                ReDim b(n - 1)
                b = {10}
                ReDim s(n - 1)
                s = {1}
            Case 3
                n = 2
                ReDim c(n - 1)
                c = {Qi_val, Di_val}
                ReDim a(n - 1)
                a = {Qi_val * 0.1, -10}
                ReDim b(n - 1)
                b = {Qi_val * 10, 10}
                ReDim s(n - 1)
                s = {1, 1}
            Case 4
                n = 2
                ReDim c(n - 1)
                c = {Di_val, n_val}
                ReDim a(n - 1)
                a = {-10, -10}
                ReDim b(n - 1)
                b = {10, 10}
                ReDim s(n - 1)
                s = {1, 1}
            Case 5
                n = 3
                ReDim c(n - 1)
                c = {Qi_val, Di_val, n_val}
                ReDim a(n - 1)
                a = {Qi_val * 0.1, -10, -10}
                ReDim b(n - 1)
                b = {Qi_val * 10, 10, 10}
                ReDim s(n - 1)
                s = {1, 1, 1}

        End Select


        XAlglib.lsfitcreatef(xData, yData, c, diffstep, state)

        ' With epsf = 0 and maxits = 0, the fit stops only when the step length falls below epsx.
        XAlglib.lsfitsetcond(state, epsf, epsx, maxits)

        XAlglib.lsfitsetbc(state, a, b)

        XAlglib.lsfitsetscale(state, s)

        XAlglib.lsfitfit(state, AddressOf DeclineModel_function, Nothing, Nothing)

        ' This overwrites c with the fitted coefficients, in the same order as the starting
        ' values.
        XAlglib.lsfitresults(state, info, c, rep)

        ' solution must already hold at least n elements. Slot 0 is Di for models 0, 2 and 4 but
        ' Qi for models 1, 3 and 5, so readers must index it by model.
        Select Case model
            Case 0
                solution(0) = c(0)

            Case 1
                solution(0) = c(0)
                solution(1) = c(1)

            Case 2
                solution(0) = c(0)
            Case 3
                solution(0) = c(0)
                solution(1) = c(1)

            Case 4
                solution(0) = c(0)
                solution(1) = c(1)

            Case 5
                solution(0) = c(0)
                solution(1) = c(1)
                solution(2) = c(2)
        End Select

        'c Array of a functions fitting the dataset, Length=n; c[j] contains the jth parameter of this function

        'info indicator of termination

        'rep A report. Following the call of the fitting functions the following fields of the returned object will be set:

        'rep.iterationscount Number of iterations performed

        'rep.varianc dispersion

        'All other fields are used for debugging purposes

    End Sub

    Private Sub mnuCopyGrid_Click(sender As System.Object, e As System.EventArgs) Handles mnuCopyGrid.Click
        Dim curR As Integer
        Dim myClipboard As String = ""
        Try
            ' Row 0 is taken as the header row, and exactly columns 0 to 21 are copied, so the
            ' grid needs at least 22 columns.
            myClipboard = C1FlexCalculate(0, 0).Replace(vbCrLf, " ") & vbTab
            myClipboard &= C1FlexCalculate(0, 1).Replace(vbCrLf, " ") & vbTab
            myClipboard &= C1FlexCalculate(0, 2).Replace(vbCrLf, " ") & vbTab
            myClipboard &= C1FlexCalculate(0, 3).Replace(vbCrLf, " ") & vbTab
            myClipboard &= C1FlexCalculate(0, 4).Replace(vbCrLf, " ") & vbTab
            myClipboard &= C1FlexCalculate(0, 5).Replace(vbCrLf, " ") & vbTab
            myClipboard &= C1FlexCalculate(0, 6).Replace(vbCrLf, " ") & vbTab
            myClipboard &= C1FlexCalculate(0, 7).Replace(vbCrLf, " ") & vbTab
            myClipboard &= C1FlexCalculate(0, 8).Replace(vbCrLf, " ") & vbTab
            myClipboard &= C1FlexCalculate(0, 9).Replace(vbCrLf, " ") & vbTab
            myClipboard &= C1FlexCalculate(0, 10).Replace(vbCrLf, " ") & vbTab
            myClipboard &= C1FlexCalculate(0, 11).Replace(vbCrLf, " ") & vbTab
            myClipboard &= C1FlexCalculate(0, 12).Replace(vbCrLf, " ") & vbTab
            myClipboard &= C1FlexCalculate(0, 13).Replace(vbCrLf, " ") & vbTab
            myClipboard &= C1FlexCalculate(0, 14).Replace(vbCrLf, " ") & vbTab
            myClipboard &= C1FlexCalculate(0, 15).Replace(vbCrLf, " ") & vbTab
            myClipboard &= C1FlexCalculate(0, 16).Replace(vbCrLf, " ") & vbTab
            myClipboard &= C1FlexCalculate(0, 17).Replace(vbCrLf, " ") & vbTab
            myClipboard &= C1FlexCalculate(0, 18).Replace(vbCrLf, " ") & vbTab
            myClipboard &= C1FlexCalculate(0, 19).Replace(vbCrLf, " ") & vbTab
            myClipboard &= C1FlexCalculate(0, 20).Replace(vbCrLf, " ") & vbTab
            ' The trailing vbCrLf added here is removed by the next line, which then adds the
            ' single row break.
            myClipboard &= C1FlexCalculate(0, 21).Replace(vbCrLf, " ") & vbCrLf
            ' Line breaks inside header cells become spaces, so each header stays in one
            ' tab-separated row.
            myClipboard = myClipboard.Replace(vbCrLf, " ") & vbCrLf


            For curR = 1 To C1FlexCalculate.Rows.Count - 1

                ' Data cells are copied as they are. A line break inside a cell would split that
                ' row in the pasted text.
                myClipboard &= C1FlexCalculate(curR, 0) & vbTab & C1FlexCalculate(curR, 1) & vbTab & _
                               C1FlexCalculate(curR, 2) & vbTab & C1FlexCalculate(curR, 3) & vbTab & _
                               C1FlexCalculate(curR, 4) & vbTab & C1FlexCalculate(curR, 5) & vbTab & _
                               C1FlexCalculate(curR, 6) & vbTab & C1FlexCalculate(curR, 7) & vbTab & _
                               C1FlexCalculate(curR, 8) & vbTab & C1FlexCalculate(curR, 9) & vbTab & _
                               C1FlexCalculate(curR, 10) & vbTab & C1FlexCalculate(curR, 11) & vbTab & _
                               C1FlexCalculate(curR, 12) & vbTab & C1FlexCalculate(curR, 13) & vbTab & _
                               C1FlexCalculate(curR, 14) & vbTab & C1FlexCalculate(curR, 15) & vbTab & _
                               C1FlexCalculate(curR, 16) & vbTab & C1FlexCalculate(curR, 17) & vbTab & _
                               C1FlexCalculate(curR, 18) & vbTab & C1FlexCalculate(curR, 19) & vbTab & _
                               C1FlexCalculate(curR, 20) & vbTab & C1FlexCalculate(curR, 21) & vbCrLf

            Next curR


            ' True keeps the text on the clipboard after the application exits.
            Clipboard.SetDataObject(myClipboard, True)
            MessageBox.Show("Grid data copied to clipboard successfully", APP_NAME)

        Catch ex As Exception
            ' Any failure while reading cells or setting the clipboard ends up here, and nothing
            ' is copied.
            MessageBox.Show(ex.Message, Me.Text)

        Finally


        End Try
    End Sub

End Class
