''' <summary>
''' Material balance depletion GOR of a solution gas drive oil field. From the fluid, rock and
''' relative permeability inputs it runs the module's PbCalc, BoCalc, Calc_NpbRF and NpN_GOR, as
''' the Material Balance option of the profile does, and fills fGOR and fCumGasProd for months 1
''' to TotalMonths of the oil profile on show. Curve is the simple curve shape (1 to 10) that best
''' follows that cumulative gas. The inputs are in oilfield units; the shared values are kept in
''' the profile's units, as the Material Balance option reads them.
''' </summary>
Public Class frmDepletion

    Private Sub frmDepletion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboPbCorrelation.Items.AddRange(New Object() {"Standing", "Lasater", "Vasquez-Beggs", "Glaso", "Al-Marhoun", "McCain", "Dokla-Osman", "Farshad", "DeGhetto"})
        cboBoCorrelation.Items.AddRange(New Object() {"Standing", "Vasquez-Beggs", "Glaso", "Al-Marhoun", "McCain", "Dokla-Osman", "Farshad", "DeGhetto"})
        cboUoCorrelation.Items.AddRange(New Object() {"Chew-Connally", "Beggs-Robinson", "Glaso", "McCain", "DeGhetto"})
        cboPbCorrelation.SelectedIndex = Math.Max(0, cboPbCorrelation.Items.IndexOf(If(PbCorrelation, "")))
        cboBoCorrelation.SelectedIndex = Math.Max(0, cboBoCorrelation.Items.IndexOf(If(BoCorrelation, "")))
        cboUoCorrelation.SelectedIndex = Math.Max(0, cboUoCorrelation.Items.IndexOf(If(UoCorrelation, "")))

        ' Values entered before are shown again, in oilfield units.
        Dim metric As Boolean = (ProfileUnits = "Metric")
        ShowValue(txtResPi, If(metric, ResPi * 14.503795425705976, ResPi))
        ShowValue(txtResPa, If(metric, ResPa * 14.503795425705976, ResPa))
        ShowValue(txtResTi, If(metric And ResTi <> 0, DegCtoDegF(ResTi), ResTi))
        ShowValue(txtAPI, APIGravity)
        ShowValue(txtGasGravity, GasGravity)
        ShowValue(txtGOR, If(metric, GOR * 5.614583653707997, GOR))
        ShowValue(txtCw, If(metric, Cw / 14.503795425705976, Cw))
        ShowValue(txtCf, If(metric, Cf / 14.503795425705976, Cf))
        ShowValue(txtSwc, Swc)
        ShowValue(txtSor, Sor)
        ShowValue(txtSgc, Sgc)
        ShowValue(txtkrgep, krgep)
    End Sub

    Private Sub ShowValue(ByVal box As TextBox, ByVal value As Double)
        If value <> 0 Then box.Text = CStr(value)
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Calculate()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' OK closes the form only with a result.
        If Not Calculate() Then Me.DialogResult = Windows.Forms.DialogResult.None
    End Sub

    ''' <summary>
    ''' Returns False, with a message, when an input is missing or the depletion cannot be run.
    ''' </summary>
    Friend Function Calculate() As Boolean
        Dim boxes() As TextBox = {txtResPi, txtResPa, txtResTi, txtAPI, txtGasGravity, txtGOR, txtCw, txtCf, txtSwc, txtSor, txtSgc, txtkrgep}
        Dim labels() As Label = {lblResPi, lblResPa, lblResTi, lblAPI, lblGasGravity, lblGOR, lblCw, lblCf, lblSwc, lblSor, lblSgc, lblkrgep}
        Dim v(boxes.Length - 1) As Double
        For i As Integer = 0 To boxes.Length - 1
            Double.TryParse(boxes(i).Text, AllNumberStyles, curC, v(i))
            If v(i) = 0 Then
                MsgBox("Please input a value for " & labels(i).Text, MsgBoxStyle.Critical, "Please input a value")
                ControlSetFocus(boxes(i))
                Return False
            End If
        Next

        ' The module routines read these shared values in oilfield units.
        ResPi = v(0) : ResPa = v(1) : ResTi = v(2) : APIGravity = v(3) : GasGravity = v(4) : GOR = v(5)
        Cw = v(6) : Cf = v(7) : Swc = v(8) : Sor = v(9) : Sgc = v(10) : krgep = v(11)
        PbCorrelation = cboPbCorrelation.Text
        BoCorrelation = cboBoCorrelation.Text
        UoCorrelation = cboUoCorrelation.Text

        Dim ok As Boolean = True
        Try
            Dim Pb As Double = PbCalc(APIGravity, GasGravity, ResTi, GOR, PbCorrelation)
            If ResPa >= Pb Then
                MsgBox("The abandonment pressure must be below the bubble point (" & Format(Pb, "0") & " psia)", MsgBoxStyle.Exclamation, "Cannot Calculate Depletion GOR")
                ok = False
            Else
                Dim Bob As Double = BoCalc(APIGravity, GasGravity, Pb, ResTi, Pb, GOR, BoCorrelation)
                Dim Boi As Double = BoCalc(APIGravity, GasGravity, ResPi, ResTi, Pb, GOR, BoCorrelation)
                ' Above the bubble point the oil expands on its own; a reservoir at or below it
                ' starts depleting at once.
                If ResPi > Pb Then NpbRF = Calc_NpbRF(ResPi, Pb, Boi, Bob) Else NpbRF = 0
                NpN_GOR(Pb, GOR, Bob)

                txtPb.Text = Format(Pb, "0.0")
                txtNpbRF.Text = Format(NpbRF, "0.0000")
                txtNpRF.Text = Format(gNpN(50), "0.0000")
                txtRsf.Text = Format(gGOR(50), "0.00")
                If TotalMonths > 0 Then ProfileGas()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text)
            ok = False
        End Try

        ' Back to the profile's units, in which the Material Balance option reads them.
        If ProfileUnits = "Metric" Then
            ResPi = ResPi * psitobar
            ResTi = DegFtoDegC(ResTi)
            GOR = GOR / 5.614583653707997
            Cw = Cw * 14.503795425705976
            Cf = Cf * 14.503795425705976
            ResPa = ResPa / 14.503795425705976
        End If
        Return ok
    End Function

    ''' <summary>
    ''' GOR and cumulative gas of the oil profile on show (in its units), with the profile's last
    ''' month placed at the depletion's final recovery; then the simple curve shape whose
    ''' cumulative gas lies nearest, by least squares over the months.
    ''' </summary>
    Private Sub ProfileGas()
        Dim i, qLOC As Integer
        Dim toProfile As Double = If(ProfileUnits = "Metric", 1 / 5.614583653707997, 1)
        Dim STOOIP As Double = monthly_CumOilProd(TotalMonths) / gNpN(50)
        Dim cum As Double = 0
        ReDim fNpN(TotalMonths), fGOR(TotalMonths), fCumGasProd(TotalMonths), fGasProd(TotalMonths)

        For i = 1 To TotalMonths
            fNpN(i) = monthly_CumOilProd(i) / STOOIP
            If fNpN(i) <= NpbRF Then
                fGOR(i) = GOR * toProfile
            ElseIf i < TotalMonths Then
                LOCATQ(gNpN, 50, fNpN(i), qLOC)
                fGOR(i) = (gGOR(qLOC) + (fNpN(i) - gNpN(qLOC)) / (gNpN(qLOC + 1) - gNpN(qLOC)) * (gGOR(qLOC + 1) - gGOR(qLOC))) * toProfile
            Else
                fGOR(i) = gGOR(50) * toProfile
            End If
            fGasProd(i) = monthly_OilProd(i) * fGOR(i) / 1000
            cum = cum + fGasProd(i) * DaysperMonth(i)
            fCumGasProd(i) = cum / 1000
        Next i

        ' The simple shape of the profile's Simple option: with B = Curve + 1 and Rp the average
        ' GOR, F(x) = A x + C x^(B-1) + (1 - C - A) x^B, A = Rsi/Rp, C = B - (B-1) A - Rsf/Rp.
        Dim Rp As Double = fCumGasProd(TotalMonths) / (monthly_CumOilProd(TotalMonths) / 1000) * 1000
        Dim bestErr As Double = Double.MaxValue
        Dim best As Integer = 1
        For c As Integer = 1 To 10
            Dim B As Double = c + 1
            Dim A As Double = fGOR(1) / Rp
            Dim CC As Double = B - (B - 1) * A - fGOR(TotalMonths) / Rp
            Dim sse As Double = 0
            For i = 1 To TotalMonths
                Dim x As Double = monthly_CumOilProd(i) / monthly_CumOilProd(TotalMonths)
                Dim F As Double = If(c = 1, x, A * x + CC * x ^ (B - 1) + (1 - CC - A) * x ^ B)
                sse = sse + (F - fCumGasProd(i) / fCumGasProd(TotalMonths)) ^ 2
            Next i
            If sse < bestErr Then
                bestErr = sse
                best = c
            End If
        Next c
        Curve = best
        txtCurve.Text = CStr(Curve)
    End Sub

End Class
