Option Strict Off
Option Explicit On
Imports System.io

Public Class frmBackCalcDecline
    Dim curC As System.Globalization.CultureInfo = _
       System.Globalization.CultureInfo.CurrentCulture


    Private DecType As String
    Private XB1() As Double, XB2() As Double
    Private X1 As Double, X2 As Double
    Private NB, DUM, XACC As Double
    Private NIters As Integer, NBrackets As Integer, NBMAX As Integer
    Private nValue() As Decimal, DValue() As Decimal
  
    Dim qi, qt, Np As Double
    Dim TimeVal, nfactor As Double
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub frmBackCalcDecline_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If ProfileUnits = "Metric" Then
            If FieldType = "Oil" Then
                lblQi.Text = "Initial Production Rate [ksm" & ChrW(179) & "/d]"
                lblQf.Text = "Final Production Rate [ksm" & ChrW(179) & "/d]"
                lblNp.Text = "Cumulative Production [Msm" & ChrW(179) & "]"
            Else
                lblQi.Text = "Initial Production Rate [Msm" & ChrW(179) & "/d]"
                lblQf.Text = "Final Production Rate [Msm" & ChrW(179) & "/d]"
                lblNp.Text = "Cumulative Production [Gsm" & ChrW(179) & "]"
            End If
        Else
            If FieldType = "Oil" Then
                lblQi.Text = "Initial Production Rate [Mstb/d]"
                lblQf.Text = "Final Production Rate [Mstb/d]"
                lblNp.Text = "Cumulative Production [MMstb]"
            Else
                lblQi.Text = "Initial Production Rate [MMscf/d]"
                lblQf.Text = "Final Production Rate [MMscf/d]"
                lblNp.Text = "Cumulative Production [Bcf]"
            End If
        End If
        txtSummary.BackColor = My.Settings.ResultBoxColor
    End Sub

    Private Sub btnCalculatePI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculatePI.Click
        Dim MsgTitle As String, MsgBoxVar As String, MsgStyle As MsgBoxStyle
        MsgStyle = MsgBoxStyle.Critical
        MsgTitle = "Please input a value"

        If txtQi.Text <> "" AndAlso Double.TryParse(txtQi.Text, AllNumberStyles, curC, qi) Then
            ' Text that fails to parse is treated like an empty field and stops the calculation.
        Else
            MsgBoxVar = "Please input a value for Initial Production Rate"
            MsgBox(MsgBoxVar, MsgStyle, MsgTitle)
            ControlSetFocus(txtQi)
            Exit Sub
        End If
        If txtQf.Text <> "" AndAlso Double.TryParse(txtQf.Text, AllNumberStyles, curC, qt) Then
        Else
            MsgBoxVar = "Please input a value for Final Production Rate"
            MsgBox(MsgBoxVar, MsgStyle, MsgTitle)
            ControlSetFocus(txtQf)
            Exit Sub
        End If
        If txtTime.Text <> "" AndAlso Double.TryParse(txtTime.Text, AllNumberStyles, curC, TimeVal) Then
        Else
            MsgBoxVar = "Please input a value for Time"
            MsgBox(MsgBoxVar, MsgStyle, MsgTitle)
            ControlSetFocus(txtTime)
            Exit Sub
        End If
        If rdoDecline1.Checked = True Then
            DecType = "Exponential"
            NB = 1
            'redim arrays
            ReDim nValue(NB)
            ReDim DValue(NB)
            nValue(1) = 0
            ' D = ln(qi/qt)/t, e.g. qi 10, qt 5 and t 365 give 0.693147/365 ≈ 0.001899/day.
            DValue(1) = -Math.Log(qt / qi) / TimeVal
        ElseIf rdoDecline2.Checked = True Then
            DecType = "Harmonic"
            NB = 1
            'redim arrays
            ReDim nValue(NB)
            ReDim DValue(NB)
            nValue(1) = 1
            ' For example, qi 10, qt 5 and t 365 give 1/365 ≈ 0.002740/day.
            DValue(1) = ((qi / qt) - 1) / TimeVal
        ElseIf rdoDecline3.Checked = True Then

            If txtNp.Text <> "" AndAlso Double.TryParse(txtNp.Text, AllNumberStyles, curC, Np) Then
                ' Scaling by 1000 puts Np in the same unit as rate times days for every label set
                ' on load, e.g. 2 MMstb becomes 2000 Mstb to match Mstb/d × days.
                Np = Np * 1000
            Else
                MsgBoxVar = "Please input a value for Cumulative Production"
                MsgBox(MsgBoxVar, MsgStyle, MsgTitle)
                ControlSetFocus(txtNp)
                Exit Sub
            End If

            DecType = "Hyperbolic"
            Dim I As Integer
            NIters = 100
            NBrackets = 2000
            NBMAX = 20
            X1 = -50
            X2 = 50
            ' The arrays are used from index 1, so at most NBMAX = 20 brackets are kept.
            ReDim XB1(NBMAX), XB2(NBMAX)
            NB = NBMAX
            ZBRAK(DUM, X1, X2, NBrackets, XB1, XB2, NB)
            ' NB now holds the number of brackets found. With none, the loop is skipped and zero
            ' roots are reported.
            ReDim nValue(NB)
            ReDim DValue(NB)
            For I = 1 To NB
                ' The tolerance is relative to the bracket midpoint, e.g. a midpoint of 0.5 gives
                ' 0.000005.
                XACC = 0.00001 * Math.Abs(XB1(I) + XB2(I)) / 2.0
                nValue(I) = CType(ZBRENT(DUM, XB1(I), XB2(I), XACC), Decimal)
                ' D = ((qi/qt)^n - 1)/(n·t), e.g. qi 10, qt 5, n 0.5 and t 365 give 0.8284/365 ≈
                ' 0.002270/day.
                DValue(I) = CType(((qi / qt) ^ CType(nValue(I), Double) - 1) / _
                    CType(nValue(I), Double) / TimeVal, Decimal)
            Next
        End If
        WriteTextToRichTextBox()
    End Sub

    Private Sub WriteTextToRichTextBox()
        SeriesFont = My.Settings.SeriesFont
        SeriesFontSize = My.Settings.SeriesFontSize


        txtSummary.Clear()

        If DecType = "Exponential" Then

            txtSummary.SelectionFont = New System.Drawing.Font(SeriesFont, SeriesFontSize + 2, _
                    Drawing.FontStyle.Italic)
            ' SelectionFont and SelectionColor must be set before SelectedText, because inserted
            ' text takes the current selection formatting.
            txtSummary.SelectedText = "Decline Type = " & DecType & vbLf & vbLf

            txtSummary.SelectionFont = New System.Drawing.Font(SeriesFont, _
                    SeriesFontSize, Drawing.FontStyle.Regular)
            txtSummary.SelectionColor = Drawing.Color.Blue
            txtSummary.SelectedText = "Decline Constant [a] : " & Format(DValue(1), "0.000000") & "/day" & vbLf

            txtSummary.SelectionFont = New System.Drawing.Font(SeriesFont, _
                    SeriesFontSize, Drawing.FontStyle.Regular)
            txtSummary.SelectionColor = Drawing.Color.Blue
            ' The yearly figure is the six-decimal daily text parsed back and multiplied by 365,
            ' so it carries the daily rounding, e.g. 0.001899 × 365 = 0.693135.
            txtSummary.SelectedText = "Decline Constant [a] : " & CType(Format(DValue(1), "0.000000"), Double) * 365 & "/year" & vbLf

            txtSummary.SelectionFont = New System.Drawing.Font(SeriesFont, _
                    SeriesFontSize, Drawing.FontStyle.Regular)
            txtSummary.SelectionColor = Drawing.Color.Blue
            txtSummary.SelectedText = "Decline Constant [n] : " & Format(nValue(1), "0.000000") & vbLf

        ElseIf DecType = "Harmonic" Then
            txtSummary.SelectionFont = New System.Drawing.Font(SeriesFont, SeriesFontSize + 2, _
                    Drawing.FontStyle.Italic)
            txtSummary.SelectedText = "Decline Type = " & DecType & vbLf & vbLf

            txtSummary.SelectionFont = New System.Drawing.Font(SeriesFont, _
                    SeriesFontSize, Drawing.FontStyle.Regular)
            txtSummary.SelectionColor = Drawing.Color.Blue
            txtSummary.SelectedText = "Decline Constant [a] : " & Format(DValue(1), "0.000000") & "/day" & vbLf

            txtSummary.SelectionFont = New System.Drawing.Font(SeriesFont, _
                    SeriesFontSize, Drawing.FontStyle.Regular)
            txtSummary.SelectionColor = Drawing.Color.Blue
            txtSummary.SelectedText = "Decline Constant [a] : " & CType(Format(DValue(1), "0.000000"), Double) * 365 & "/year" & vbLf

            txtSummary.SelectionFont = New System.Drawing.Font(SeriesFont, _
                    SeriesFontSize, Drawing.FontStyle.Regular)
            txtSummary.SelectionColor = Drawing.Color.Blue
            txtSummary.SelectedText = "Decline Constant [n] : " & Format(nValue(1), "0.000000") & vbLf

        ElseIf DecType = "Hyperbolic" Then

            Dim I As Integer
            txtSummary.SelectionFont = New System.Drawing.Font(SeriesFont, SeriesFontSize + 2, _
                  Drawing.FontStyle.Italic)
            txtSummary.SelectedText = "Decline Type = " & DecType & vbLf & vbLf

            txtSummary.SelectionFont = New System.Drawing.Font(SeriesFont, _
                    SeriesFontSize + 2, Drawing.FontStyle.Regular)
            txtSummary.SelectedText = "The number of roots are : " & NB & vbLf & vbLf
            For I = 1 To NB
                txtSummary.SelectionFont = New System.Drawing.Font(SeriesFont, _
                    SeriesFontSize + 2, Drawing.FontStyle.Regular)
                txtSummary.SelectionFont = New System.Drawing.Font(SeriesFont, _
                    SeriesFontSize + 2, Drawing.FontStyle.Underline)

                txtSummary.SelectedText = "Root : " & I & vbLf
                txtSummary.SelectionFont = New System.Drawing.Font(SeriesFont, _
                    SeriesFontSize, Drawing.FontStyle.Regular)
                txtSummary.SelectionColor = Drawing.Color.Blue
                txtSummary.SelectedText = "Decline Constant [a] : " & Format(DValue(I), "0.000000") & "/day" & vbLf

                txtSummary.SelectionFont = New System.Drawing.Font(SeriesFont, _
                    SeriesFontSize, Drawing.FontStyle.Regular)
                txtSummary.SelectionColor = Drawing.Color.Blue
                txtSummary.SelectedText = "Decline Constant [a] : " & CType(Format(DValue(I), "0.000000"), Double) * 365 & "/year" & vbLf

                txtSummary.SelectionFont = New System.Drawing.Font(SeriesFont, _
                    SeriesFontSize, Drawing.FontStyle.Regular)
                txtSummary.SelectionColor = Drawing.Color.Blue
                txtSummary.SelectedText = "Decline Constant [n] : " & Format(nValue(I), "0.000000") & vbLf
                txtSummary.SelectedText = vbLf

            Next
        End If
    End Sub

    ''' <summary>
    ''' Residual whose root is the hyperbolic exponent n for the entered qi, qt, Np and time. It
    ''' reads the form fields, so they must be set before ZBRAK or ZBRENT runs. f(0) and f(1) are
    ''' zero for any inputs, so brackets around n = 0 and n = 1 can appear among the results.
    ''' </summary>
    Public Function FUNCS(ByVal nfactor) 'Function f(x)
        FUNCS = ((Np / (qi * TimeVal)) * (((qi / qt) ^ nfactor - 1) * (1 - nfactor))) _
            - (nfactor * (1 - (qi / qt) ^ (nfactor - 1)))
    End Function

    ''' <summary>
    ''' Steps from X1 to X2 in N equal slices and records each slice whose ends differ in sign into
    ''' XB1/XB2, starting at index 1. NB goes in as the capacity and comes out as the count found. A
    ''' root falling exactly on a grid point gives a zero product and is not recorded.
    ''' </summary>
    Public Sub ZBRAK(ByVal DUM As Double, ByVal X1 As Double, ByVal X2 As Double, ByVal N As Integer, _
    ByVal XB1() As Double, ByVal XB2() As Double, ByRef NB As Integer)

        Dim NBB As Object, I As Integer
        Dim X, FP, FC, DX As Object
        NBB = NB
        NB = 0
        X = X1
        ' With -50 to 50 and 2000 slices, each slice is 0.05 wide.
        DX = (X2 - X1) / N
        FC = FUNCS(X)

        For I = 1 To N
            X = X + DX
            FP = FUNCS(X)
            If FP * FC < 0.0 Then
                NB = NB + 1
                XB1(NB) = X - DX
                XB2(NB) = X
            End If
            FC = FP
            ' Stops once capacity is reached so the arrays are not overrun, and the rest of the
            ' range is left unscanned.
            If NB = NBB Then Exit Sub
        Next I
    End Sub

    ''' <summary>
    ''' Brent root refinement between X1 and X2, where FUNCS must have opposite signs at the two
    ''' ends. If it does not, the function returns Nothing, which the caller converts to 0.
    ''' </summary>
    Public Function ZBRENT(ByVal DUM, ByVal X1, ByVal X2, ByVal TOL)
        Dim IUIT As Integer, ITMAX, EPS As Object
        Dim D1, D2 As Object
        Dim CC, DD, EE, FA, FB, FC, PP, QQ, RR, SS, XM, TOL1 As Object


        ITMAX = 100
        EPS = 0.00000003
        D2 = X1
        D1 = X2
        FA = FUNCS(D2)
        FB = FUNCS(D1)

        If (FB * FA > 0) Then
            MsgBox("The root musted be bracketed")
            Exit Function
        End If

        FC = FB
        For IUIT = 1 To ITMAX

            ' Keeps the root bracketed between D1 and CC by resetting CC to the previous point
            ' when the signs match.
            If FB * FC > 0 Then
                CC = D2
                FC = FA
                DD = D1 - D2
                EE = DD
            End If

            ' Swaps the points so D1 is always the estimate with the smaller residual.
            If (Math.Abs(FC) < Math.Abs(FB)) Then
                D2 = D1
                D1 = CC
                CC = D2
                FA = FB
                FB = FC
                FC = FA
            End If

            ' The tolerance mixes a term relative to D1 with half of the requested TOL.
            TOL1 = 2 * EPS * Math.Abs(D1) + 0.5 * TOL
            XM = 0.5 * (CC - D1)

            If (Math.Abs(XM) <= TOL1 Or FB = 0) Then
                ZBRENT = D1
                Exit Function
            End If

            ' Interpolates only when the previous step was large enough and the residual is
            ' shrinking. Otherwise it bisects.
            If (Math.Abs(EE) >= TOL1 And Math.Abs(FA) > Math.Abs(FB)) Then
                SS = FB / FA
                ' Two distinct points allow only a secant step, and three allow inverse quadratic
                ' interpolation.
                If (D2 = CC) Then
                    PP = 2 * XM * SS
                    QQ = 1 - SS
                Else
                    QQ = FA / FC
                    RR = FB / FC
                    PP = SS * (2 * XM * QQ * (QQ - RR) - (D1 - D2) * (RR - 1))
                    QQ = (QQ - 1) * (RR - 1) * (SS - 1)
                End If

                If (PP > 0) Then
                    QQ = -QQ
                End If

                PP = Math.Abs(PP)

                ' DUM is scratch here. The interpolated step is accepted only if it stays inside
                ' the bracket and shrinks faster than the step before.
                DUM = 3 * XM * QQ - Math.Abs(TOL1 * QQ)
                If (DUM > Math.Abs(EE * QQ)) Then
                    DUM = EE * QQ
                End If
                If (2 * PP < DUM) Then
                    EE = DD
                    DD = PP / QQ
                Else
                    DD = XM
                    EE = DD
                End If
            Else
                DD = XM
                EE = DD
            End If

            D2 = D1
            FA = FB
            If (Math.Abs(DD) > TOL1) Then
                D1 = D1 + DD
            Else
                ' Steps at least TOL1 toward the midpoint so the iteration cannot stall on a tiny
                ' step.
                D1 = D1 + Math.Abs(TOL1) * Math.Sign(XM)
            End If
            FB = FUNCS(D1)
        Next IUIT

        ' After 100 iterations the last estimate is returned anyway.
        MsgBox("Exceeded Maximum Iterations")
        ZBRENT = D1
    End Function

    Private Sub rdoDecline_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDecline1.CheckedChanged, rdoDecline2.CheckedChanged, rdoDecline3.CheckedChanged
        ' Cumulative production is used only in the hyperbolic case.
        If rdoDecline1.Checked = True Or rdoDecline2.Checked = True Then
            lblNp.Enabled = False
            txtNp.Enabled = False
        Else
            lblNp.Enabled = True
            txtNp.Enabled = True
        End If
    End Sub
End Class
