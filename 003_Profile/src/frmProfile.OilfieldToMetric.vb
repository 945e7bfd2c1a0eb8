' Converts the profile form's inputs from oilfield units to metric in place. It rescales textbox
' text, the BU, monthly_WWellQi and facility arrays, and several pressure, temperature and ratio
' scalars. FieldType picks the factor for the main volume fields: "Oil" uses 0.158987 and any
' other value uses 0.028317, while water injection and the facility arrays use the same factors in
' both branches. Each array is converted in full before its grid routine runs. Every call rescales
' whatever is stored, so the values must still be in oilfield units when it is called.
Imports System.Math
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Metro
Imports C1.Win.C1FlexGrid

Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region "Routines"
    Private Sub Oilfield_to_Metric()

        ' Changes Units of Measurement from Oilfield to Metric
        Dim i As Integer
        ' One shared buffer serves every TryParse below. A field whose text does not parse under
        ' curC and AllNumberStyles is replaced with 0 formatted to six decimals, not left as it
        ' was. Empty text is skipped by the <> "" guard and stays empty.
        Dim parsed As Double

        ' The comparison is exact and case-sensitive, so "oil" or any other text takes the second
        ' branch and its factors.
        If FieldType = "Oil" Then
            'FSTOOIP
            If txtFSTOOIP.Text <> "" Then txtFSTOOIP.Text = Format(If(Double.TryParse(txtFSTOOIP.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.15898730400000016, "F6")

            'Recovery
            If txtRecovery.Text <> "" Then txtRecovery.Text = Format(If(Double.TryParse(txtRecovery.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.15898730400000016, "F6")

            'FWellQi
            If txtFWellQi.Text <> "" Then txtFWellQi.Text = Format(If(Double.TryParse(txtFWellQi.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.15898730400000016, "F6")

            'FWellQf
            If txtFWellQf.Text <> "" Then txtFWellQf.Text = Format(If(Double.TryParse(txtFWellQf.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.15898730400000016, "F6")

            'BU
            For i = 1 To BUPeriods + 1
                ' Loops from 1 to BUPeriods + 1, so the array is 1-based and holds BUPeriods + 1
                ' entries. Each value is formatted to six decimals before it is stored, so 1000
                ' becomes "158.987304" and precision past six places is lost.
                BU(i) = Format(BU(i) * 0.15898730400000016, "F6")
            Next
            ' Called only after the whole loop, so anything it reads from BU already holds metric
            ' values.
            GridFill_Buildup()

            'Wells - WellQi - Monthly Option
            For i = 1 To NoWell
                ' Covers indices 1 to NoWell; with NoWell = 0 nothing is converted, but the grid
                ' routines below still run.
                monthly_WWellQi(i) = Format(monthly_WWellQi(i) * 0.15898730400000016, "F6")
            Next
            GridFill_Wells1()
            ' Runs after GridFill_Wells1, so any state that GridFill_Wells1 sets up is already in
            ' place.
            TabChange_Wells1()

            'Facility Shutin Rate
            If txtFacAbandRate.Text <> "" Then txtFacAbandRate.Text = Format(If(Double.TryParse(txtFacAbandRate.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.15898730400000016, "F6")

            'Recovery
            If lblPRecovery.Text <> "" Then lblPRecovery.Text = Format(If(Double.TryParse(lblPRecovery.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.15898730400000016, "F6")

            ' In this branch txtSRecovery uses the 0.028317 factor, the reverse of the gas branch,
            ' where it uses 0.158987.
            If txtSRecovery.Text <> "" Then txtSRecovery.Text = Format(If(Double.TryParse(txtSRecovery.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.028316846591999994, "F6")

            ' This line uses the named constants metre3tobbl and metre3tofeet3, whereas the gas
            ' branch writes the equivalent ratio as literals.
            If txtRsi.Text <> "" Then txtRsi.Text = Format(If(Double.TryParse(txtRsi.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * metre3tobbl / metre3tofeet3, "F6")

            If txtRsf.Text <> "" Then txtRsf.Text = Format(If(Double.TryParse(txtRsf.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * metre3tobbl / metre3tofeet3, "F6")

            ' Multiplying by 0.158987, dividing by 0.028317 and then by 1e6 gives about 5.6146e-6
            ' per unit. An input of 100 becomes "0.00056146", and F8 keeps two more decimals than
            ' the other fields.
            If txtCondCGR.Text <> "" Then txtCondCGR.Text = Format(If(Double.TryParse(txtCondCGR.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.15898730400000016 / 0.028316846591999994 / 1000000.0, "F8")

            If txtWInj.Text <> "" Then txtWInj.Text = Format(If(Double.TryParse(txtWInj.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.15898730400000016, "F6")

            If txtWInjRate.Text <> "" Then txtWInjRate.Text = Format(If(Double.TryParse(txtWInjRate.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.15898730400000016, "F6")

            If txtGInjWRate.Text <> "" Then txtGInjWRate.Text = Format(If(Double.TryParse(txtGInjWRate.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.028316846591999994, "F6")

            If txtGInjRate.Text <> "" Then txtGInjRate.Text = Format(If(Double.TryParse(txtGInjRate.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.028316846591999994, "F6")

            If txtFieldGasLift.Text <> "" Then txtFieldGasLift.Text = Format(If(Double.TryParse(txtFieldGasLift.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.028316846591999994, "F6")

            If txtWellGasLift.Text <> "" Then txtWellGasLift.Text = Format(If(Double.TryParse(txtWellGasLift.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.028316846591999994, "F6")

            If txtGasFuelFlare.Text <> "" Then txtGasFuelFlare.Text = Format(If(Double.TryParse(txtGasFuelFlare.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.028316846591999994, "F6")

            'FacConst
            For i = 1 To NoFacPoints
                ' The six facility arrays share the index range 1 to NoFacPoints, so each must
                ' hold at least NoFacPoints + 1 slots. The liquid columns use 0.158987 and the gas
                ' columns use 0.028317, and both branches use the same factors.
                facOilSep(i) = Format(facOilSep(i) * 0.15898730400000016, "F6")
                facTotLiq(i) = Format(facTotLiq(i) * 0.15898730400000016, "F6")
                facWatProd(i) = Format(facWatProd(i) * 0.15898730400000016, "F6")
                facWatInj(i) = Format(facWatInj(i) * 0.15898730400000016, "F6")
                facGasInj(i) = Format(facGasInj(i) * 0.028316846591999994, "F6")
                facGasComp(i) = Format(facGasComp(i) * 0.028316846591999994, "F6")
            Next
            ' Refills the facility grid only after every column has been converted.
            GridFill_FacConst()
        Else
            'FSTOOIP
            If txtFSTOOIP.Text <> "" Then txtFSTOOIP.Text = Format(If(Double.TryParse(txtFSTOOIP.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.028316846591999994, "F6")

            'Recovery
            If txtRecovery.Text <> "" Then txtRecovery.Text = Format(If(Double.TryParse(txtRecovery.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.028316846591999994, "F6")

            'FWellQi
            If txtFWellQi.Text <> "" Then txtFWellQi.Text = Format(If(Double.TryParse(txtFWellQi.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.028316846591999994, "F6")

            'FWellQf
            If txtFWellQf.Text <> "" Then txtFWellQf.Text = Format(If(Double.TryParse(txtFWellQf.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.028316846591999994, "F6")

            'BU
            For i = 1 To BUPeriods + 1
                BU(i) = Format(BU(i) * 0.028316846591999994, "F6")
            Next
            GridFill_Buildup()

            'Wells - WellQi - Monthly Option
            For i = 1 To NoWell
                monthly_WWellQi(i) = Format(monthly_WWellQi(i) * 0.028316846591999994, "F6")
            Next
            GridFill_Wells1()
            TabChange_Wells1()

            'Facility Shutin Rate
            If txtFacAbandRate.Text <> "" Then txtFacAbandRate.Text = Format(If(Double.TryParse(txtFacAbandRate.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.028316846591999994, "F6")

            'Recovery
            If lblPRecovery.Text <> "" Then lblPRecovery.Text = Format(If(Double.TryParse(lblPRecovery.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.028316846591999994, "F6")

            ' SRecovery is condensate here and uses the barrel factor.
            If txtSRecovery.Text <> "" Then txtSRecovery.Text = Format(If(Double.TryParse(txtSRecovery.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.15898730400000016, "F6")

            ' The literal ratio 0.158987 / 0.028317 is about 5.6146, so an Rsi of 1000 becomes
            ' "5614.583654".
            If txtRsi.Text <> "" Then txtRsi.Text = Format(If(Double.TryParse(txtRsi.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.15898730400000016 / 0.028316846591999994, "F6")

            If txtRsf.Text <> "" Then txtRsf.Text = Format(If(Double.TryParse(txtRsf.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.15898730400000016 / 0.028316846591999994, "F6")
            If txtCondCGR.Text <> "" Then txtCondCGR.Text = Format(If(Double.TryParse(txtCondCGR.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.15898730400000016 / 0.028316846591999994 / 1000000.0, "F8")

            If txtWInj.Text <> "" Then txtWInj.Text = Format(If(Double.TryParse(txtWInj.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.15898730400000016, "F6")

            If txtWInjRate.Text <> "" Then txtWInjRate.Text = Format(If(Double.TryParse(txtWInjRate.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.15898730400000016, "F6")

            If txtGInjWRate.Text <> "" Then txtGInjWRate.Text = Format(If(Double.TryParse(txtGInjWRate.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.028316846591999994, "F6")

            If txtGInjRate.Text <> "" Then txtGInjRate.Text = Format(If(Double.TryParse(txtGInjRate.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.028316846591999994, "F6")

            If txtFieldGasLift.Text <> "" Then txtFieldGasLift.Text = Format(If(Double.TryParse(txtFieldGasLift.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.028316846591999994, "F6")

            If txtWellGasLift.Text <> "" Then txtWellGasLift.Text = Format(If(Double.TryParse(txtWellGasLift.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.028316846591999994, "F6")

            If txtGasFuelFlare.Text <> "" Then txtGasFuelFlare.Text = Format(If(Double.TryParse(txtGasFuelFlare.Text, AllNumberStyles, curC, parsed), parsed, 0.0) * 0.028316846591999994, "F6")

            'FacConst
            For i = 1 To NoFacPoints
                facOilSep(i) = Format(facOilSep(i) * 0.15898730400000016, "F6")
                facTotLiq(i) = Format(facTotLiq(i) * 0.15898730400000016, "F6")
                facWatProd(i) = Format(facWatProd(i) * 0.15898730400000016, "F6")
                facWatInj(i) = Format(facWatInj(i) * 0.15898730400000016, "F6")
                facGasInj(i) = Format(facGasInj(i) * 0.028316846591999994, "F6")
                facGasComp(i) = Format(facGasComp(i) * 0.028316846591999994, "F6")
            Next
            GridFill_FacConst()
        End If

        ' For a numeric type, Nothing compares as 0, so a zero scalar is skipped and stays 0.
        ' These conversions run after the branch and apply to every FieldType.
        If ResPi <> Nothing Then ResPi = ResPi * psitobar
        ' Converted through DegFtoDegC rather than by a factor, since a temperature scale change
        ' involves an offset as well as a multiplier.
        If ResTi <> Nothing Then ResTi = DegFtoDegC(ResTi)
        ' 5.614583653707997 equals the ratio 0.158987 / 0.028317 used for Rsi, so a GOR of 5614.58
        ' becomes about 1000.
        If GOR <> Nothing Then GOR = GOR / 5.614583653707997
        ' Cw and Cf are multiplied by 14.5038, while ResPa is divided by it, so these two scale
        ' inversely to the pressure values.
        If Cw <> Nothing Then Cw = Cw * 14.503795425705976
        If Cf <> Nothing Then Cf = Cf * 14.503795425705976
        ' ResPa is divided by 14.5038, whereas ResPi uses psitobar; whether the two conversions
        ' match depends on the value of psitobar.
        If ResPa <> Nothing Then ResPa = ResPa / 14.503795425705976
    End Sub
#End Region
End Class
