Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports DevComponents.DotNetBar
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' Runs the whole profile in a fixed order: primary production, wells, secondary hydrocarbons,
    ''' water, injection, sales, lift, workovers, facility checks, then display. Later steps read
    ''' arrays filled by earlier ones.
    ''' </summary>
    Private Sub btnCalculate_Click(sender As Object, e As System.EventArgs) Handles btnCalculate.Click
        Init_Variables()

        Dim mMessage As String
        Dim mArea As Double
        Dim mStyle As MsgBoxStyle = MsgBoxStyle.Critical
        Dim mTitle As String = "Please input a value"

        ' Index 0 is Oil and every other index is gas. FieldType is set here as well, so a run
        ' never depends on the combo handler having fired.
        If cboFieldtype.SelectedIndex = 0 Then
            FieldType = "Oil"
        Else
            FieldType = "Gas/Gas Condensate"
        End If

        ' For a String, "= Nothing" is also true for "", so an empty value falls back to the saved
        ' setting.
        If ProfileType = Nothing Then
            ProfileType = My.Settings.ProfileType
        End If

        If ProfileUnits = Nothing Then
            ProfileUnits = My.Settings.ProfileUnits
        End If

        If ProfileFrequency = Nothing Then
            ProfileFrequency = My.Settings.ProfileFrequency
        End If

        FieldName = txtFieldName.Text
        ChartTitle = txtFieldName.Text
        ' Assumes the chart already has at least one title; Titles(0) is overwritten or blanked.
        If DisplayTitle = True Then
            chartMain.Titles(0).Text = ChartTitle
        Else
            chartMain.Titles(0).Text = ""
        End If

        ' A blank area stops the run. Text that fails to parse is not rejected: TryParse leaves
        ' mArea at 0, so FieldArea becomes 0.
        If txtArea.Text <> "" Then
            Double.TryParse(txtArea.Text, AllNumberStyles, curC, mArea)
            ' The factors show the target units: hectares for Metric and acres otherwise.
            ' Examples: 1 sq mile gives 640 acres or about 259 ha, and 1 km² gives 100 ha. An
            ' index outside 0 to 5 leaves FieldArea unchanged.
            If cboArea.SelectedIndex = 0 Then
                If ProfileUnits = "Metric" Then
                    FieldArea = (mArea) / 0.0038610215854244503
                Else
                    FieldArea = (mArea * (640 * acrestofeet2)) / acrestofeet2
                End If

            ElseIf cboArea.SelectedIndex = 1 Then
                If ProfileUnits = "Metric" Then
                    FieldArea = mArea / 2.4710538146716483
                Else
                    FieldArea = mArea
                End If
            ElseIf cboArea.SelectedIndex = 2 Then
                If ProfileUnits = "Metric" Then
                    FieldArea = (mArea) / 107639.104167097
                Else
                    FieldArea = (mArea / acrestofeet2)
                End If
            ElseIf cboArea.SelectedIndex = 3 Then
                If ProfileUnits = "Metric" Then
                    FieldArea = (mArea * 100)
                Else
                    FieldArea = (mArea * metre2tofeet2 * 1000000) / acrestofeet2
                End If
            ElseIf cboArea.SelectedIndex = 4 Then
                If ProfileUnits = "Metric" Then
                    FieldArea = (mArea)
                Else
                    FieldArea = (mArea * metre2tofeet2 * 10000) / acrestofeet2
                End If
            ElseIf cboArea.SelectedIndex = 5 Then
                If ProfileUnits = "Metric" Then
                    FieldArea = (mArea) / 10000
                Else
                    FieldArea = (mArea * metre2tofeet2) / acrestofeet2
                End If
            End If
        Else
            mMessage = "Please input a value for " & lblFieldArea.Text
            MsgBox(mMessage, mStyle, mTitle)
            ControlSetFocus(txtArea)
            CalcSuccess = False
            Exit Sub
        End If

        CalcSuccess = True

        ' In-place volume is optional. A blank box keeps the current InPlace value.
        If txtFSTOOIP.Text <> "" Then
            Double.TryParse(txtFSTOOIP.Text, AllNumberStyles, curC, InPlace)
        End If

        ' Start date, recovery and well-count inputs apply only to Field profiles. Any ProfileType
        ' other than Field or Well skips primary production entirely.
        If ProfileType = "Field" Then
            If txtRecovery.Text <> "" Then
                Double.TryParse(txtRecovery.Text, AllNumberStyles, curC, Reserve)
            Else
                mMessage = "Please input a value for " & lblRecovery.Text
                MsgBox(mMessage, mStyle, mTitle)
                ControlSetFocus(txtRecovery)
                CalcSuccess = False
                Exit Sub
            End If

            StartDate = dtStart.Value

            TabChange_BU()
            If CalcSuccess = False Then Exit Sub

            If FieldType = "Oil" Then
                Field_PrimaryOilProd(ProfileFrequency)
            Else
                Field_PrimaryGasProd(ProfileFrequency)
            End If
            If CalcSuccess = False Then Exit Sub

            ' ReDim without Preserve zeroes these well arrays on every run.
            ReDim monthly_WellNo(TotalMonths)
            ReDim monthly_WellProd(TotalMonths, TotalMonths + WellQiMonths)
            ReDim monthly_WellProdSum(TotalMonths, TotalMonths + WellQiMonths)
            ReDim monthly_CumWellProd(TotalMonths, TotalMonths + WellQiMonths)
            ReDim monthly_CumWellProdSum(TotalMonths, TotalMonths + WellQiMonths)
            ReDim WellQinit(TotalMonths)

            If CalcAssocWells = True Then
                Double.TryParse(txtFWellQi.Text, AllNumberStyles, curC, WellQi)
                Double.TryParse(txtFWellQf.Text, AllNumberStyles, curC, WellQf)
                Double.TryParse(txtFWYears.Text, AllNumberStyles, curC, WellQiYrs)
                Double.TryParse(txtFWQa.Text, AllNumberStyles, curC, WellQa)

                If chkWellDecline.Checked Then
                    Double.TryParse(txtDecline.Text, AllNumberStyles, curC, WellDecl)
                    ' Copies the field decline into the well box so the form shows the decline
                    ' actually used.
                    txtFWDecline.Text = txtDecline.Text
                Else
                    Double.TryParse(txtFWDecline.Text, AllNumberStyles, curC, WellDecl)
                End If

                ' A blank or zero final rate is treated as equal to the initial rate.
                If WellQf = 0 Then
                    WellQf = WellQi
                End If
                If WellQiYrs = 0 Then
                    WellQiYrs = 0
                End If
                WellQiMonths = RoundUp(WellQiYrs * 12)
                ' A Double compared with Nothing is compared with 0. A zero or unparsed Qi, years,
                ' Qa or decline therefore skips the producer count and shows a warning instead.
                If WellQi <> Nothing And WellQiYrs <> Nothing And WellQa <> Nothing And WellDecl <> Nothing Then
                    If FieldType = "Oil" Then
                        Field_OilWells(WellQi, WellQf, WellQiYrs, WellDecl, WellQa)
                    Else
                        Field_GasWells(WellQi, WellQf, WellQiYrs, WellDecl, WellQa)
                    End If
                Else
                    MsgBox("No enough input data to calculate required number of Producers", MsgBoxStyle.Exclamation, "Cannot Calculate Producers")
                End If
            End If

        ElseIf ProfileType = "Well" Then
            If FieldType = "Oil" Then
                Wells_PrimaryOilProd()
            Else
                Wells_PrimaryGasProd()
            End If

        End If
        If CalcSuccess = False Then Exit Sub

        ' These are zeroed even when secondary recovery is off, so later steps and grids read
        ' zeros rather than values from the previous run.
        ReDim FracProd(TotalMonths)
        ReDim FracGas(TotalMonths)
        ReDim monthly_GORProd(TotalMonths)
        If CalcAssocHydProd = True Then
            ' rdoGasProd1 selects Simple; anything else is taken as Material Balance.
            If rdoGasProd1.Checked Then
                SRecoveryType = "Simple"
            Else
                SRecoveryType = "Material Balance"
            End If

            If FieldType = "Oil" Then
                Secondary_OilHydroProd()
            Else
                Secondary_GasHydroProd()
            End If
        End If

        CalcSuccess = True

        'Water Production
        ReDim FracOil(TotalMonths)
        ReDim fwcut(TotalMonths)
        ReDim rpt_WaterProd(TotalMonths)
        ReDim rpt_CumWaterProd(TotalMonths)
        ReDim monthly_CumWaterProd(TotalMonths)
        ReDim monthly_WaterProd(TotalMonths)
        ReDim monthly_TotalLiqProd(TotalMonths)
        ReDim monthly_CumTotalLiqProd(TotalMonths)
        ReDim rpt_TotalLiqProd(TotalMonths)
        ReDim rpt_CumTotalLiqProd(TotalMonths)

        ' Water production needs both the recovery factor and the abandonment water cut. If either
        ' is blank it is skipped silently and its arrays stay zero.
        If CalcAssocWatProd = True Then
            If txtRF.Text <> "" And txtAbandfw.Text <> "" Then
                Water_Production()
                ' Total_Liquids runs only if Water_Production left CalcSuccess True.
                If CalcSuccess = True Then
                    Total_Liquids()
                End If
            End If
        End If

        ' Every injection array is zeroed before the optional injection steps, so switching
        ' injection off clears old results.
        ReDim monthly_GIRate(TotalMonths)
        ReDim monthly_CumGI(TotalMonths)
        ReDim rpt_WIRate(TotalMonths)
        ReDim rpt_CumWI(TotalMonths)
        ReDim rpt_WellWINo(TotalMonths)
        ReDim rpt_WellWINoSum(TotalMonths)
        ReDim monthly_WellWI(TotalMonths, TotalMonths)
        ReDim monthly_WellWISum(TotalMonths, TotalMonths)
        ReDim monthly_WellGINo(TotalMonths)
        ReDim monthly_WellGINoSum(TotalMonths)
        ReDim monthly_WellGI(TotalMonths, TotalMonths)
        ReDim monthly_WellGISum(TotalMonths, TotalMonths)
        ReDim rpt_GIRate(TotalMonths)
        ReDim rpt_CumGI(TotalMonths)
        ReDim rpt_WellGINo(TotalMonths)
        ReDim rpt_WellGINoSum(TotalMonths)


        'fill needed array values
        ReDim monthly_GIRate(TotalMonths)
        ReDim monthly_WIRate(TotalMonths)
        ReDim monthly_CumGI(TotalMonths)
        ReDim monthly_CumWI(TotalMonths)
        ReDim monthly_WellWINo(TotalMonths)
        ReDim monthly_WellWINoSum(TotalMonths)
        ReDim monthly_WellGINo(TotalMonths)
        ReDim monthly_WellGINoSum(TotalMonths)

        ' Water injection applies only to oil fields. For gas the WI arrays stay zero, so the WI
        ' count label below is skipped.
        If chkWInj.Checked = True And FieldType = "Oil" Then
            Water_Injection()
        End If

        If chkGInj.Checked = True Then
            If txtGInjWRate.Text <> "" Then
                ' Gas injection needs the well rate plus either a percentage or a fixed rate.
                If txtGInjPercent.Text <> "" Or txtGInjRate.Text <> "" Then
                    Gas_Injection()
                Else
                    MsgBox("No enough input data to calculate Gas Injection", MsgBoxStyle.Exclamation, "Cannot Calculate Gas Injection")
                End If
            Else
                MsgBox("No enough input data to calculate Gas Injection", MsgBoxStyle.Exclamation, "Cannot Calculate Gas Injection")
            End If
        End If

        ReDim monthly_GasSales(TotalMonths)
        ReDim monthly_CumGasSales(TotalMonths)
        ReDim rpt_GasSales(TotalMonths)
        ReDim rpt_CumGasSales(TotalMonths)
        ' Gas sales always run, whatever options are set.
        Gas_Sales()

        ReDim monthly_GasLift(TotalMonths)
        ReDim rpt_GasLift(TotalMonths)
        ReDim monthly_CumGasLift(TotalMonths)
        ReDim rpt_CumGasLift(TotalMonths)
        ' Field-level gas lift applies to both field types, but well-level gas lift applies only
        ' to oil.
        If txtFieldGasLift.Text <> "" Or (txtWellGasLift.Text <> "" And FieldType = "Oil") Then
            Gas_Lift()
        End If

        ReDim monthly_PWO(TotalMonths)
        ReDim monthly_WIWO(TotalMonths)
        ReDim monthly_GIWO(TotalMonths)
        ReDim monthly_PWOSum(TotalMonths)
        ReDim monthly_WIWOSum(TotalMonths)
        ReDim monthly_GIWOSum(TotalMonths)
        ReDim rpt_PWO(TotalMonths)
        ReDim rpt_WIWO(TotalMonths)
        ReDim rpt_GIWO(TotalMonths)
        ReDim rpt_PWOSum(TotalMonths)
        ReDim rpt_WIWOSum(TotalMonths)
        ReDim rpt_GIWOSum(TotalMonths)
        If txtPWorkoverFreq.Text <> "" Or txtWIWorkoverFreq.Text <> "" Or txtGIWorkoverFreq.Text <> "" Then
            WorkOvers()

            'Undiscounted ultimate reserves per total well in 1000 bbls
            lblResPerWO.Text = Format(rpt_CumOilProd(ReportPoints) / ((rpt_SumProdWells(WellMonthCount) + rpt_PWOSum(ReportPoints))) / 1000, "0.0000")
        End If

        'Clear previous results display indication
        lblFacConChk1.BackColor = Color.Transparent
        lblFacConChk2.BackColor = Color.Transparent
        lblFacConChk3.BackColor = Color.Transparent
        lblFacConChk4.BackColor = Color.Transparent
        lblFacConChk5.BackColor = Color.Transparent
        lblFacConChk6.BackColor = Color.Transparent

        TabChange_FacConst()
        ' The facility check runs only when at least one facility point exists; otherwise the
        ' check labels stay transparent.
        If NoFacPoints > 0 Then
            Facility_Constraint_Check()
        End If

        lblNoInjWells.Text = ""
        If chkWInj.Checked = True Then
            If Not rpt_WellWINoSum(ReportPoints) = 0 Then
                ' The WI count replaces the label text, and the GI count is appended to it, e.g.
                ' "3 WI 2 GI".
                lblNoInjWells.Text = rpt_WellWINoSum(ReportPoints) & " WI "
            End If
        End If

        If chkGInj.Checked = True Then
            If Not rpt_WellGINoSum(ReportPoints) = 0 Then
                lblNoInjWells.Text = lblNoInjWells.Text & rpt_WellGINoSum(ReportPoints) & " GI"
            End If
        End If

        ' Workover counts are built the same way, e.g. "4P 1WI 2GI".
        lblNoWorkovers.Text = ""
        If Not rpt_PWOSum(ReportPoints) = 0 Then
            lblNoWorkovers.Text = rpt_PWOSum(ReportPoints) & "P "
        End If
        If Not rpt_WIWOSum(ReportPoints) = 0 Then
            lblNoWorkovers.Text = lblNoWorkovers.Text & rpt_WIWOSum(ReportPoints) & "WI "
        End If
        If Not rpt_GIWOSum(ReportPoints) = 0 Then
            lblNoWorkovers.Text = lblNoWorkovers.Text & rpt_GIWOSum(ReportPoints) & "GI"
        End If

        If ProfileType = "Field" Then
            GridGraph_Field()
        ElseIf ProfileType = "Well" Then
            GridGraph_Wells()
        End If

        ' Export becomes available only when a run reaches this point. Early exits leave the
        ' buttons as they were.
        btnPDF.Enabled = True
        btnExcel.Enabled = True
    End Sub

    Private Sub btnFieldBackSolve_Click(sender As System.Object, e As System.EventArgs) Handles btnFieldBackSolve.Click
        ' Uses FieldType as last set by the combo or by a previous calculation.
        If FieldType = "Oil" Then
            Field_OilBackSolve()
        Else
            Field_GasBackSolve()
        End If

        'Finally run the profile again
        btnCalculate_Click(btnCalculate, New System.EventArgs())

    End Sub

    Private Sub cboFieldtype_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboFieldtype.SelectedIndexChanged
        If cboFieldtype.SelectedIndex = 0 Then
            FieldType = "Oil"
        Else
            FieldType = "Gas/Gas Condensate"
        End If

        If ProfileUnits = Nothing Then
            ProfileUnits = My.Settings.ProfileUnits
        End If

        ' Swing is an input only for gas fields.
        If FieldType = "Oil" Then
            txtSwing.Enabled = False
        Else
            txtSwing.Enabled = True
        End If

        FieldUnits(FieldType, ProfileUnits)

        ' Gas fields allow only the Simple method, so Material Balance and its depletion GOR
        ' button are disabled.
        If Not FieldType = "Oil" Then
            rdoGasProd1.Enabled = True
            rdoGasProd2.Enabled = False
            btnDepletionGOR.Enabled = False
            rdoGasProd1.Checked = True
            rdoGasProd2.Checked = False
        Else 'Oil Profile
            chkAssocWaterProd.Enabled = True
            ' Oil fields restore the radio choice from the last SRecoveryType.
            If SRecoveryType = "Simple" Then
                rdoGasProd1.Checked = True
                rdoGasProd2.Checked = False
                rdoGasProd1.Enabled = True
                rdoGasProd2.Enabled = True
            Else 'Material Balance
                rdoGasProd1.Checked = False
                rdoGasProd2.Checked = True
                rdoGasProd1.Enabled = True
                rdoGasProd2.Enabled = True
            End If
        End If

        ' Setting Checked to its current value raises no CheckedChanged event, so the handler is
        ' called directly to resync the enabled controls.
        rdoGasProd_Click(rdoGasProd1, New System.EventArgs())

    End Sub

    Private Sub cboDecType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboDecType.SelectedIndexChanged
        ' Index 0 is Exponential; the n factor is used only for Hyperbolic.
        If cboDecType.SelectedIndex = 0 Then
            DeclineType = "Exponential"
            txtnfactor.Enabled = False
        Else
            DeclineType = "Hyperbolic"
            txtnfactor.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Fires for both buttons, including the one being unchecked, so it tests which button is
    ''' checked rather than using sender.
    ''' </summary>
    Private Sub rdoGasProd_Click(sender As System.Object, e As System.EventArgs) Handles rdoGasProd2.CheckedChanged, rdoGasProd1.CheckedChanged
        If rdoGasProd1.Checked = True Then
            lblPRecovery2.Enabled = True
            lblPRecovery.Enabled = True
            lblSRecovery.Enabled = True
            txtSRecovery.Enabled = True
            lblRsi.Enabled = True
            txtRsi.Enabled = True
            lblRsf.Enabled = True
            txtRsf.Enabled = True
            udCurve.Enabled = True
            ' Simple uses the recovery and Rs inputs. Material Balance disables them and enables
            ' the depletion GOR button instead.
            btnDepletionGOR.Enabled = False

            SRecoveryType = "Simple"
        ElseIf rdoGasProd2.Checked = True Then
            lblPRecovery2.Enabled = False
            lblPRecovery.Enabled = False
            lblSRecovery.Enabled = False
            txtSRecovery.Enabled = False
            lblRsi.Enabled = False
            txtRsi.Enabled = False
            lblRsf.Enabled = False
            txtRsf.Enabled = False
            udCurve.Enabled = False
            btnDepletionGOR.Enabled = True

            SRecoveryType = "Material Balance"
        End If
    End Sub

    Private Sub chkWellDecline_Click(sender As System.Object, e As System.EventArgs) Handles chkWellDecline.CheckedChanged
        ' When the field decline is reused for wells, the separate well decline box is disabled;
        ' btnCalculate_Click copies the value into it.
        If chkWellDecline.Checked = True Then
            lblFWDecline.Enabled = False
            txtFWDecline.Enabled = False
        Else
            lblFWDecline.Enabled = True
            txtFWDecline.Enabled = True
        End If
    End Sub

    Private Sub rdoWatInj_Click(sender As System.Object, e As System.EventArgs) Handles rdoWatInj2.CheckedChanged, rdoWatInj1.CheckedChanged
        If rdoWatInj1.Checked Then
            lblWVoidRep.Enabled = True
            txtWVoidRep.Enabled = True
            lblBo.Enabled = True
            txtBo.Enabled = True
            lblBw.Enabled = True
            txtBw.Enabled = True
            lblWInjRate.Enabled = False
            txtWInjRate.Enabled = False
        Else
            lblWVoidRep.Enabled = False
            txtWVoidRep.Enabled = False
            lblBo.Enabled = False
            txtBo.Enabled = False
            lblBw.Enabled = False
            txtBw.Enabled = False
            lblWInjRate.Enabled = True
            txtWInjRate.Enabled = True
        End If
    End Sub

    Private Sub chkWInj_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkWInj.CheckedChanged
        ' Checking the box on a gas field leaves the group's enabled state unchanged.
        If chkWInj.Checked = True And FieldType = "Oil" Then
            grpWaterInj.Enabled = True
        ElseIf chkWInj.Checked = False Then
            grpWaterInj.Enabled = False
        End If
    End Sub

    Private Sub chkGInj_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkGInj.CheckedChanged
        If chkGInj.Checked = True Then
            grpGasInj.Enabled = True
        ElseIf chkGInj.Checked = False Then
            grpGasInj.Enabled = False
        End If
    End Sub

End Class
