' Attaches hover help to the profile form's input fields, option buttons, command buttons and
' result labels, all through the form's SuperTooltip1 component. Set_Tooltips is the only method
' here. It builds one gray SuperTooltipInfo per control, taking the header from that control's own
' Text and the body from a fixed description. Because each header is copied from Text at the
' moment the method runs, it has to be called after the controls exist and already show their
' final captions. The class derives from the C1 ribbon form base.
Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region "    Buildup Settings / Variables"

#End Region

    ''' <summary>
    ''' Every row follows the same pattern: the header is the control's Text read now, the footer is
    ''' empty, the body is the description, there is no body or footer image, and the color is gray.
    ''' A caption changed later is not picked up, so relabelling a control at run time needs this
    ''' method, or a fresh SetSuperTooltip for that control, to run again. The ranges quoted in the
    ''' bodies are only hints, and nothing in this method checks what the user types.
    ''' </summary>
    Private Sub Set_Tooltips()
        ' The With block evaluates SuperTooltip1 once, so every row is a bare .SetSuperTooltip
        ' call. If SuperTooltip1 is Nothing here, the first row throws before any tooltip is set.
        With SuperTooltip1
            ' The tip is placed on the caption label, not on the entry box next to it, so it shows
            ' only while hovering the label. The [OPTIONAL] prefix is wording only; this method
            ' does not make the input optional.
            .SetSuperTooltip(lblFSTOOIP, New DevComponents.DotNetBar.SuperTooltipInfo(lblFSTOOIP.Text, "", "[OPTIONAL] Input Initially in place volume", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblFieldName, New DevComponents.DotNetBar.SuperTooltipInfo(lblFieldName.Text, "", "Input Field Name or Field Description", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblFieldArea, New DevComponents.DotNetBar.SuperTooltipInfo(lblFieldArea.Text, "", "Input Field Area", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))

            ' This is the recovery input for the main stream; the secondary hydrocarbon's recovery
            ' gets its own tip further down on lblSRecovery.
            .SetSuperTooltip(lblRecovery, New DevComponents.DotNetBar.SuperTooltipInfo(lblRecovery.Text, "", "Input value for Ultimate Field Recovery", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))

            ' The target is the group container itself, so the tip appears over the group's own
            ' surface, with the group title as its header.
            .SetSuperTooltip(grpBuildup, New DevComponents.DotNetBar.SuperTooltipInfo(grpBuildup.Text, "", "Buildup to Plateau Production Rates", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblPlateauDuration, New DevComponents.DotNetBar.SuperTooltipInfo(lblPlateauDuration.Text, "", "Production Plateau duration [in Years]", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblSwing, New DevComponents.DotNetBar.SuperTooltipInfo(lblSwing.Text, "", "Swing Factor", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblDecline, New DevComponents.DotNetBar.SuperTooltipInfo(lblDecline.Text, "", "Field Decline Rate Fraction [between 0 and 1]", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblnfactor, New DevComponents.DotNetBar.SuperTooltipInfo(lblnfactor.Text, "", "Input Hyperbolic Decline 'n' Factor [typically between 0 and 1]", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblDecType, New DevComponents.DotNetBar.SuperTooltipInfo(lblDecType.Text, "", "Select Decline Type", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            ' The abandonment limit is a ratio of final to initial rate. For example, an entry of
            ' 0.05 means Qa = 0.05 × Qi, so the field stops at 5% of its initial rate.
            .SetSuperTooltip(lblAband, New DevComponents.DotNetBar.SuperTooltipInfo(lblAband.Text, "", "Field Abandonment Limit,  Final[Qa]/Initial[Qi] Rate Fraction", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            ' The button body names the three knowns the back-solve starts from: recoverable
            ' volume, buildup volume and plateau volume.
            .SetSuperTooltip(btnFieldBackSolve, New DevComponents.DotNetBar.SuperTooltipInfo(btnFieldBackSolve.Text, "", "From Knowns [Recoverable Volume, Buildup and Plateau Volume] Backsolve Required Decline Rate", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))

            ' A check box carries its caption in Text, so the question it asks also becomes the
            ' tooltip header.
            .SetSuperTooltip(chkWellDecline, New DevComponents.DotNetBar.SuperTooltipInfo(chkWellDecline.Text, "", "Use Same Field Decline Rate for Well Decline Rate ?", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblFWellQi, New DevComponents.DotNetBar.SuperTooltipInfo(lblFWellQi.Text, "", "First Year and Final Year Initial Well Rates", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblFWYears, New DevComponents.DotNetBar.SuperTooltipInfo(lblFWYears.Text, "", "Duration [in Years] of Well Plateau Production", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblFWDecline, New DevComponents.DotNetBar.SuperTooltipInfo(lblFWDecline.Text, "", "Wells Decline Rate Fraction [between 0 and 1]", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblFWQa, New DevComponents.DotNetBar.SuperTooltipInfo(lblFWQa.Text, "", "Wells Abandonment Limit, Final[Qa]/Initial[Qi] Rate Fraction", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblStart, New DevComponents.DotNetBar.SuperTooltipInfo(lblStart.Text, "", "Month of First Production", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblSelectWell, New DevComponents.DotNetBar.SuperTooltipInfo(lblSelectWell.Text, "", "Select Well to display Production Profile", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            ' These two option buttons choose between the gas-production methods. The second body
            ' says it applies to oil fields only, but that limit is stated here and not enforced
            ' by this method.
            .SetSuperTooltip(rdoGasProd1, New DevComponents.DotNetBar.SuperTooltipInfo(rdoGasProd1.Text, "", "Select simple Associated Hydrocarbon calculation", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(rdoGasProd2, New DevComponents.DotNetBar.SuperTooltipInfo(rdoGasProd2.Text, "", "Select Material Balance Depletion calculation [Oil Fields Only]", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))

            .SetSuperTooltip(lblSRecovery, New DevComponents.DotNetBar.SuperTooltipInfo(lblSRecovery.Text, "", "Input value for Secondary Hydrocardon Ultimate Recovery", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            ' Here the body is also built from the label's current Text, so a caption X gives the
            ' body "Input value for X". Both header and body are fixed when this line runs.
            .SetSuperTooltip(lblRsi, New DevComponents.DotNetBar.SuperTooltipInfo(lblRsi.Text, "", "Input value for " & lblRsi.Text, Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblRsf, New DevComponents.DotNetBar.SuperTooltipInfo(lblRsf.Text, "", "Input value for " & lblRsf.Text, Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            ' The control itself is the target, so whatever its Text shows at this moment becomes
            ' the header, and later edits to it do not update the tip.
            .SetSuperTooltip(udCurve, New DevComponents.DotNetBar.SuperTooltipInfo(udCurve.Text, "", "Select a value for Curve Type [between 1 and 10]", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblFwNp, New DevComponents.DotNetBar.SuperTooltipInfo(lblFwNp.Text, "", "Select Predefined fw v's Np/N Type", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblRF, New DevComponents.DotNetBar.SuperTooltipInfo(lblRF.Text, "", "Input value for Predefined Recovery Factor", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblAbandfw, New DevComponents.DotNetBar.SuperTooltipInfo(lblAbandfw.Text, "", "Input value for Predefined Abandonment Watercut", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            ' udEarly and udLate share the same stated range of -10 to 10, while udCurve above
            ' states 1 to 10.
            .SetSuperTooltip(udEarly, New DevComponents.DotNetBar.SuperTooltipInfo(udEarly.Text, "", "Select a value for Predefined Early Curvature [between -10 and 10]", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(udLate, New DevComponents.DotNetBar.SuperTooltipInfo(udLate.Text, "", "Select a value for Predefined Late Curvature [between -10 and 10]", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))

            ' These two check boxes switch the injection input groups on. Their tips only describe
            ' that; the enabling is handled outside this method.
            .SetSuperTooltip(chkWInj, New DevComponents.DotNetBar.SuperTooltipInfo(chkWInj.Text, "", "Enable Water Injection Calculation Input", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(chkGInj, New DevComponents.DotNetBar.SuperTooltipInfo(chkGInj.Text, "", "Enable Gas Injection Calculation Input", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            ' The two water-injection modes are paired with their own inputs: voidage replacement
            ' with lblWVoidRep, and constant rate with lblWInjRate.
            .SetSuperTooltip(rdoWatInj1, New DevComponents.DotNetBar.SuperTooltipInfo(rdoWatInj1.Text, "", "Select Water Injection by Voidage Replacement", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(rdoWatInj2, New DevComponents.DotNetBar.SuperTooltipInfo(rdoWatInj2.Text, "", "Select Water Injection by Constant Rate", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblWInj, New DevComponents.DotNetBar.SuperTooltipInfo(lblWInj.Text, "", "Input value for Well Water Injection Rate", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblWVoidRep, New DevComponents.DotNetBar.SuperTooltipInfo(lblWVoidRep.Text, "", "Input value for Voidage Replacement Fraction", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblBo, New DevComponents.DotNetBar.SuperTooltipInfo(lblBo.Text, "", "Input value for Oil Formation Volume Factor", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblBw, New DevComponents.DotNetBar.SuperTooltipInfo(lblBw.Text, "", "Input value for Water Formation Volume Factor", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblWInjRate, New DevComponents.DotNetBar.SuperTooltipInfo(lblWInjRate.Text, "", "Input value for Field Injection Rate", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))

            ' Gas injection offers three inputs: a per-well rate, a share of total production, and
            ' a field rate.
            .SetSuperTooltip(lblGInjWRate, New DevComponents.DotNetBar.SuperTooltipInfo(lblGInjWRate.Text, "", "Input value for Well Gas Injection Rate", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblGInjPercent, New DevComponents.DotNetBar.SuperTooltipInfo(lblGInjPercent.Text, "", "Input value for Field Gas Injection [as % of Total Production]", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblGInjRate, New DevComponents.DotNetBar.SuperTooltipInfo(lblGInjRate.Text, "", "Input value for Field Gas Injection Rate", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            ' The workover frequencies, given in years, are split by well type: producers, water
            ' injectors and gas injectors.
            .SetSuperTooltip(lblPWorkoverFreq, New DevComponents.DotNetBar.SuperTooltipInfo(lblPWorkoverFreq.Text, "", "Input value for Producer Workover Frequency [in Years]", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblWIWorkoverFreq, New DevComponents.DotNetBar.SuperTooltipInfo(lblWIWorkoverFreq.Text, "", "Input value for Water Injector Workover Frequency [in Years]", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblGIWorkoverFreq, New DevComponents.DotNetBar.SuperTooltipInfo(lblGIWorkoverFreq.Text, "", "Input value for Gas Injector Workover Frequency [in Years]", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))

            ' The field-total and per-well gaslift inputs are alternatives, which is why the next
            ' body begins with "or,".
            .SetSuperTooltip(lblFieldGasLift, New DevComponents.DotNetBar.SuperTooltipInfo(lblFieldGasLift.Text, "", "Input Total Field Gaslift Requirement", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblWellGasLift, New DevComponents.DotNetBar.SuperTooltipInfo(lblWellGasLift.Text, "", "or, input individual Production Well Gaslift Requirement", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblGasFuelFlare, New DevComponents.DotNetBar.SuperTooltipInfo(lblGasFuelFlare.Text, "", "Input value for Field Fuel Gas and Flare", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(btnQuickFacCalc, New DevComponents.DotNetBar.SuperTooltipInfo(btnQuickFacCalc.Text, "", "Quick Calculate Facility Constraints Using Maximum Rates and System Uptime", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            ' Unlike the 0-to-1 fractions above, uptime is stated on a 1-to-100 scale.
            .SetSuperTooltip(lblFDowntime1, New DevComponents.DotNetBar.SuperTooltipInfo(lblFDowntime1.Text, "", "Input value for Facility System Uptime [between 1 and 100]", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            ' From here to the end, every target carries a 1 suffix, and the bodies describe
            ' computed results rather than inputs.
            .SetSuperTooltip(lblBUProduction1, New DevComponents.DotNetBar.SuperTooltipInfo(lblBUProduction1.Text, "", "Cumulative Production to end of Buildup Period", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            ' Offtake is defined as production divided by ultimate recovery. For example, a
            ' plateau rate of 10 per year against 200 recoverable gives 10 / 200 = 0.05.
            .SetSuperTooltip(lblOfftakeRate1, New DevComponents.DotNetBar.SuperTooltipInfo(lblOfftakeRate1.Text, "", "Plateau offtake rate [Production / Ultimate Recovery]", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblPlatEndProd1, New DevComponents.DotNetBar.SuperTooltipInfo(lblPlatEndProd1.Text, "", "Cumulative Production to End of Plateau Period", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            ' This is the same quantity as lblPlatEndProd1 above, expressed as an offtake share
            ' rather than a volume.
            .SetSuperTooltip(lblPlatEndProdPercent1, New DevComponents.DotNetBar.SuperTooltipInfo(lblPlatEndProdPercent1.Text, "", "Cumulative Production Offtake to end of Plateau Period", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblDeclineDuration1, New DevComponents.DotNetBar.SuperTooltipInfo(lblDeclineDuration1.Text, "", "Decline Duration [in Years]", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            ' Total field life presumably covers buildup, plateau and decline, and
            ' lblDeclineDuration1 above reports only the last of these.
            .SetSuperTooltip(lblTotalDuration1, New DevComponents.DotNetBar.SuperTooltipInfo(lblTotalDuration1.Text, "", "Total Field Life Duration [in Years]", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblNoWorkovers1, New DevComponents.DotNetBar.SuperTooltipInfo(lblNoWorkovers1.Text, "", "Total Number of Workovers", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            ' This figure counts workovers as well as wells, which separates it from
            ' lblResPerWell1 on the next line.
            .SetSuperTooltip(lblResPerWO1, New DevComponents.DotNetBar.SuperTooltipInfo(lblResPerWO1.Text, "", "Reserves per Production Well and Production Well Workovers", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblResPerWell1, New DevComponents.DotNetBar.SuperTooltipInfo(lblResPerWell1.Text, "", "Reserves per Production Well", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblNoInjWells1, New DevComponents.DotNetBar.SuperTooltipInfo(lblNoInjWells1.Text, "", "Total Number of Injection Wells", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            .SetSuperTooltip(lblNoProdWells1, New DevComponents.DotNetBar.SuperTooltipInfo(lblNoProdWells1.Text, "", "Total Number of Production Wells", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
            ' This is the last row. Any control added to the form later needs its own row here, or
            ' it will have no tooltip.
            .SetSuperTooltip(lblAcreWell1, New DevComponents.DotNetBar.SuperTooltipInfo(lblAcreWell1.Text, "", "Acre Spacing per Production Well", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        End With

    End Sub

#Region "    Variable Declarations"

#End Region

End Class
