' Converts the profile form's inputs in place from metric units to oilfield units, rewriting text
' boxes, shared arrays and grids. FieldType chooses the branch: for "Oil", headline volumes and
' rates are scaled by the cubic-metre-to-barrel factor 6.2898104115282; for any other value they
' are scaled by the cubic-metre-to-cubic-foot factor 35.3146667214886. In each branch, the
' build-up, well and facility arrays are converted first and then GridFill_Buildup,
' GridFill_Wells1 and GridFill_FacConst redraw their grids from those arrays. After either branch,
' reservoir pressures and compressibilities are rescaled with the bar-to-psi factor
' 14.503795425705976, reservoir temperature is converted to degrees Fahrenheit, and GOR is
' rescaled. Every converted value is written back through Format "F4", so it is rounded to four
' decimals.
Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    Private Sub Metric_to_Oilfield()

        Dim i As Integer
        ' These locals only receive Double.TryParse output, and dubRecovery is used twice: first
        ' for txtRecovery, then for lblPRecovery.
        Dim dubFSTOOIP, dubRecovery, dubFWellQi, dubFWellQf, dubRsi, dubRsf, dubCondCGR, dubWInj, _
        dubWinjRate, dubGinjWRate, dubGinjRate, dubFieldGasLift, dubWEllGasLift, dubGasFuel, _
        dubSRecovery, dblIndWellR As Double

        ' Only the exact string "Oil" takes the barrel branch; any other FieldType, including an
        ' empty one, takes the cubic-foot branch.
        If FieldType = "Oil" Then

            ' Empty or unparsable text fails the guard and is left untouched; parsing uses
            ' AllNumberStyles with culture curC. For example, "100" becomes "628.9810".
            If txtFSTOOIP.Text <> "" AndAlso Double.TryParse(txtFSTOOIP.Text, AllNumberStyles, curC, dubFSTOOIP) Then txtFSTOOIP.Text = Format(dubFSTOOIP * 6.2898104115282D, "F4")
            If txtRecovery.Text <> "" AndAlso Double.TryParse(txtRecovery.Text, AllNumberStyles, curC, dubRecovery) Then txtRecovery.Text = Format(dubRecovery * 6.2898104115282D, "F4")
            If txtFWellQi.Text <> "" AndAlso Double.TryParse(txtFWellQi.Text, AllNumberStyles, curC, dubFWellQi) Then txtFWellQi.Text = Format(dubFWellQi * 6.2898104115282D, "F4")
            If txtFWellQf.Text <> "" AndAlso Double.TryParse(txtFWellQf.Text, AllNumberStyles, curC, dubFWellQf) Then txtFWellQf.Text = Format(dubFWellQf * 6.2898104115282D, "F4")

            ' BU is indexed from 1 and holds BUPeriods + 1 entries. Each entry is scaled and then
            ' stored as a four-decimal string result.
            For i = 1 To BUPeriods + 1
                BU(i) = Format(BU(i) * metre3tobbl, "F4")
            Next i

            ' The build-up grid is refilled only after the loop, so it shows the converted values.
            Call GridFill_Buildup()

            ' Only the first NoWell entries of monthly_WWellQi are converted, and the wells grid
            ' is rebuilt from this array.
            For i = 1 To NoWell
                monthly_WWellQi(i) = Format(monthly_WWellQi(i) * metre3tobbl, "F4")
            Next i

            ' The wells grid is filled from the converted array before it is read back, so its
            ' rates, cumulative and life columns are in the new units.
            Call GridFill_Wells1()

            Call TabChange_Wells1()

            If txtFacAbandRate.Text <> "" AndAlso Double.TryParse(txtFacAbandRate.Text, AllNumberStyles, curC, dblIndWellR) Then txtFacAbandRate.Text = Format(dblIndWellR * 6.2898104115282D, "F4")
            If lblPRecovery.Text <> "" AndAlso Double.TryParse(lblPRecovery.Text, AllNumberStyles, curC, dubRecovery) Then lblPRecovery.Text = Format(dubRecovery * 6.2898104115282D, "F4")
            ' In this branch txtSRecovery uses the cubic-foot factor, unlike the other recovery
            ' fields above.
            If txtSRecovery.Text <> "" AndAlso Double.TryParse(txtSRecovery.Text, AllNumberStyles, curC, dubSRecovery) Then txtSRecovery.Text = Format(dubSRecovery * 35.3146667214886D, "F4")
            ' The solution ratio is multiplied by the cubic-foot factor and divided by the barrel
            ' factor. For example, 100 × 35.3146667 / 6.2898104 gives 561.4583.
            If txtRsi.Text <> "" AndAlso Double.TryParse(txtRsi.Text, AllNumberStyles, curC, dubRsi) Then txtRsi.Text = Format(dubRsi * 35.3146667214886D / 6.2898104115282D, "F4")
            If txtRsf.Text <> "" AndAlso Double.TryParse(txtRsf.Text, AllNumberStyles, curC, dubRsf) Then txtRsf.Text = Format(dubRsf * 35.3146667214886D / 6.2898104115282D, "F4")
            ' The value is divided by 0.158987304, multiplied by 0.0283168466 and then multiplied
            ' by 1,000,000, an overall factor of about 178,107.6. An entry of 1 therefore becomes
            ' about 178107.6067. The gas branch applies the same expression.
            If txtCondCGR.Text <> "" AndAlso Double.TryParse(txtCondCGR.Text, AllNumberStyles, curC, dubCondCGR) Then txtCondCGR.Text = Format(dubCondCGR / 0.1589873040000001529501109027D * 0.028316846591999992182374157D * 1000000.0, "F4")
            ' Water injection fields use the barrel factor, and the gas injection, gas lift and
            ' fuel/flare fields below use the cubic-foot factor; these factors are the same in
            ' both branches.
            If txtWInj.Text <> "" AndAlso Double.TryParse(txtWInj.Text, AllNumberStyles, curC, dubWInj) Then txtWInj.Text = Format(dubWInj * 6.2898104115282D, "F4")
            If txtWInjRate.Text <> "" AndAlso Double.TryParse(txtWInjRate.Text, AllNumberStyles, curC, dubWinjRate) Then txtWInjRate.Text = Format(dubWinjRate * 6.2898104115282D, "F4")
            If txtGInjWRate.Text <> "" AndAlso Double.TryParse(txtGInjWRate.Text, AllNumberStyles, curC, dubGinjWRate) Then txtGInjWRate.Text = Format(dubGinjWRate * 35.3146667214886D, "F4")
            If txtGInjRate.Text <> "" AndAlso Double.TryParse(txtGInjRate.Text, AllNumberStyles, curC, dubGinjRate) Then txtGInjRate.Text = Format(dubGinjRate * 35.3146667214886D, "F4")
            If txtFieldGasLift.Text <> "" AndAlso Double.TryParse(txtFieldGasLift.Text, AllNumberStyles, curC, dubFieldGasLift) Then txtFieldGasLift.Text = Format(dubFieldGasLift * 35.3146667214886D, "F4")
            If txtWellGasLift.Text <> "" AndAlso Double.TryParse(txtWellGasLift.Text, AllNumberStyles, curC, dubWEllGasLift) Then txtWellGasLift.Text = Format(dubWEllGasLift * 35.3146667214886D, "F4")
            If txtGasFuelFlare.Text <> "" AndAlso Double.TryParse(txtGasFuelFlare.Text, AllNumberStyles, curC, dubGasFuel) Then txtGasFuelFlare.Text = Format(dubGasFuel * 35.3146667214886D, "F4")

            ' Liquid facility arrays use metre3tobbl and the gas arrays use metre3tofeet3 for the
            ' first NoFacPoints points. GridFill_FacConst then redraws the grid from these arrays.
            For i = 1 To NoFacPoints
                facOilSep(i) = Format(facOilSep(i) * metre3tobbl, "F4")
                facTotLiq(i) = Format(facTotLiq(i) * metre3tobbl, "F4")
                facWatProd(i) = Format(facWatProd(i) * metre3tobbl, "F4")
                facWatInj(i) = Format(facWatInj(i) * metre3tobbl, "F4")
                facGasInj(i) = Format(facGasInj(i) * metre3tofeet3, "F4")
                facGasComp(i) = Format(facGasComp(i) * metre3tofeet3, "F4")
            Next i

            Call GridFill_FacConst()

        Else

            ' For non-oil fields the headline volumes and well rates use the cubic-foot factor.
            ' For example, 100 becomes 3531.4667.
            If txtFSTOOIP.Text <> "" AndAlso Double.TryParse(txtFSTOOIP.Text, AllNumberStyles, curC, dubFSTOOIP) Then txtFSTOOIP.Text = Format(dubFSTOOIP * 35.3146667214886D, "F4")
            If txtRecovery.Text <> "" AndAlso Double.TryParse(txtRecovery.Text, AllNumberStyles, curC, dubRecovery) Then txtRecovery.Text = Format(dubRecovery * 35.3146667214886D, "F4")
            If txtFWellQi.Text <> "" AndAlso Double.TryParse(txtFWellQi.Text, AllNumberStyles, curC, dubFWellQi) Then txtFWellQi.Text = Format(dubFWellQi * 35.3146667214886D, "F4")
            If txtFWellQf.Text <> "" AndAlso Double.TryParse(txtFWellQf.Text, AllNumberStyles, curC, dubFWellQf) Then txtFWellQf.Text = Format(dubFWellQf * 35.3146667214886D, "F4")

            For i = 1 To BUPeriods + 1
                BU(i) = Format(BU(i) * metre3tofeet3, "F4")
            Next i

            Call GridFill_Buildup()

            For i = 1 To NoWell
                monthly_WWellQi(i) = Format(monthly_WWellQi(i) * metre3tofeet3, "F4")
            Next i

            Call GridFill_Wells1()

            Call TabChange_Wells1()

            If txtFacAbandRate.Text <> "" AndAlso Double.TryParse(txtFacAbandRate.Text, AllNumberStyles, curC, dblIndWellR) Then txtFacAbandRate.Text = Format(dblIndWellR * 35.3146667214886D, "F4")
            If lblPRecovery.Text <> "" AndAlso Double.TryParse(lblPRecovery.Text, AllNumberStyles, curC, dubRecovery) Then lblPRecovery.Text = Format(dubRecovery * 35.3146667214886D, "F4")
            ' Here txtSRecovery uses the barrel factor, which is the reverse of the oil branch.
            If txtSRecovery.Text <> "" AndAlso Double.TryParse(txtSRecovery.Text, AllNumberStyles, curC, dubSRecovery) Then txtSRecovery.Text = Format(dubSRecovery * 6.2898104115282D, "F4")
            ' The Rsi ratio is inverted compared with the oil branch. For example, 100 × 6.2898104
            ' / 35.3146667 gives 17.8108.
            If txtRsi.Text <> "" AndAlso Double.TryParse(txtRsi.Text, AllNumberStyles, curC, dubRsi) Then txtRsi.Text = Format(dubRsi * 6.2898104115282D / 35.3146667214886D, "F4")
            If txtRsf.Text <> "" AndAlso Double.TryParse(txtRsf.Text, AllNumberStyles, curC, dubRsf) Then txtRsf.Text = Format(dubRsf * 6.2898104115282D / 35.3146667214886D, "F4")
            If txtCondCGR.Text <> "" AndAlso Double.TryParse(txtCondCGR.Text, AllNumberStyles, curC, dubCondCGR) Then txtCondCGR.Text = Format(dubCondCGR / 0.1589873040000001529501109027D * 0.028316846591999992182374157D * 1000000.0, "F4")
            If txtWInj.Text <> "" AndAlso Double.TryParse(txtWInj.Text, AllNumberStyles, curC, dubWInj) Then txtWInj.Text = Format(dubWInj * 6.2898104115282D, "F4")
            If txtWInjRate.Text <> "" AndAlso Double.TryParse(txtWInjRate.Text, AllNumberStyles, curC, dubWinjRate) Then txtWInjRate.Text = Format(dubWinjRate * 6.2898104115282D, "F4")
            If txtGInjWRate.Text <> "" AndAlso Double.TryParse(txtGInjWRate.Text, AllNumberStyles, curC, dubGinjWRate) Then txtGInjWRate.Text = Format(dubGinjWRate * 35.3146667214886D, "F4")
            If txtGInjRate.Text <> "" AndAlso Double.TryParse(txtGInjRate.Text, AllNumberStyles, curC, dubGinjRate) Then txtGInjRate.Text = Format(dubGinjRate * 35.3146667214886D, "F4")
            If txtFieldGasLift.Text <> "" AndAlso Double.TryParse(txtFieldGasLift.Text, AllNumberStyles, curC, dubFieldGasLift) Then txtFieldGasLift.Text = Format(dubFieldGasLift * 35.3146667214886D, "F4")
            If txtWellGasLift.Text <> "" AndAlso Double.TryParse(txtWellGasLift.Text, AllNumberStyles, curC, dubWEllGasLift) Then txtWellGasLift.Text = Format(dubWEllGasLift * 35.3146667214886D, "F4")
            If txtGasFuelFlare.Text <> "" AndAlso Double.TryParse(txtGasFuelFlare.Text, AllNumberStyles, curC, dubGasFuel) Then txtGasFuelFlare.Text = Format(dubGasFuel * 35.3146667214886D, "F4")

            ' The facility arrays are converted with the same factors as in the oil branch,
            ' whatever the field type.
            For i = 1 To NoFacPoints
                facOilSep(i) = Format(facOilSep(i) * metre3tobbl, "F4")
                facTotLiq(i) = Format(facTotLiq(i) * metre3tobbl, "F4")
                facWatProd(i) = Format(facWatProd(i) * metre3tobbl, "F4")
                facWatInj(i) = Format(facWatInj(i) * metre3tobbl, "F4")
                facGasInj(i) = Format(facGasInj(i) * metre3tofeet3, "F4")
                facGasComp(i) = Format(facGasComp(i) * metre3tofeet3, "F4")
            Next i

            Call GridFill_FacConst()

        End If

        ' These scalar conversions run for both field types. A value equal to Nothing is skipped.
        ' Pressure is multiplied by 14.503795425705976, so 200 becomes about 2900.76.
        If ResPi <> Nothing Then ResPi = ResPi * 14.503795425705976

        If ResTi <> Nothing Then ResTi = DegCtoDegF(ResTi) 'Convert from degC to degF

        If GOR <> Nothing Then
            ' GOR is multiplied by metre3tofeet3 and divided by metre3tobbl, so it scales by the
            ' gas factor over the liquid factor.
            GOR = GOR * metre3tofeet3 / metre3tobbl
        End If

        ' Compressibility is an inverse pressure, so it is divided by the pressure factor rather
        ' than multiplied by it. For example, 1.45 becomes about 0.1.
        If Cw <> Nothing Then Cw = Cw / 14.503795425705976

        If Cf <> Nothing Then Cf = Cf / 14.503795425705976

        ' ResPa gets the same pressure scaling as ResPi.
        If ResPa <> Nothing Then ResPa = ResPa * 14.503795425705976

    End Sub

End Class
