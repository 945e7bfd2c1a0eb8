' Writes the profile form's current inputs to an XML file with one Profile_Data root holding seven
' sections in a fixed order: Main_Data, Associated_Production, Water_Injection, Gas_Injection,
' Gaslift, Workovers and Facilities. Most values are parsed from the form's text boxes into the
' class's shared fields using the current culture, then written using the invariant culture, so
' after a save the fields match the file. Several TabChange and Water helpers are called partway
' through, before the counts and arrays they precede are written. Per-item arrays, indexed from 1,
' are saved as comma-separated strings. Which elements appear depends on ProfileType, FieldType,
' InPlace and the associated-water check box.
Imports System.Text
Imports System.Xml
Imports alglib
Imports C1.C1Pdf
Imports C1.C1Excel

Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region "SaveFile"

    ''' <summary>
    ''' The path becomes m_FileName and the caption before any writing starts, so both change even
    ''' when the save then fails.
    ''' </summary>
    Private Sub SaveData(ByVal file_name As String)

        m_FileName = file_name
        Me.Text = "Profile [" & FileStuff.FileTitle(file_name) & "]"

        Dim objTextWriter As XmlTextWriter = Nothing
        ' The writer is created outside the Try. An error opening or creating the file therefore
        ' goes to the caller instead of the message box below, and the Finally never runs for it.
        objTextWriter = New XmlTextWriter(file_name, Encoding.UTF8)

        Try
            Dim i As Integer
            ' k is a scratch value reused for several boxes (condensate ratio and the percentages)
            ' whose parsed number is either not kept in a named field or is divided before it is
            ' written.
            Dim k As Double

            With objTextWriter
                .Formatting = Formatting.Indented
                .Indentation = 4
                ' Root element. The last WriteEndElement before Close ends it, and every section
                ' below is a child of it.
                .WriteStartElement("Profile_Data")

                'Main_Data
                .WriteStartElement("Main_Data")
                'FieldName
                FieldName = txtFieldName.Text
                .WriteElementString("FieldName", FieldName)
                'Area
                Dim AreaUnits As Integer = cboArea.SelectedIndex
                ' SelectedIndex is stored as it is, so a list with nothing selected saves -1.
                .WriteElementString("AreaUnits", AreaUnits.ToString(invC))
                ' Each TryParse reads with the current culture and leaves the field at 0 when the
                ' text does not parse. A blank or invalid box is therefore saved as 0 and does not
                ' stop the save.
                Double.TryParse(txtArea.Text, AllNumberStyles, curC, FieldArea)
                ' Numbers are written with the invariant culture, so the decimal separator is
                ' always '.' and never clashes with the commas used as list separators further
                ' down.
                .WriteElementString("FieldArea", FieldArea.ToString(invC))
                'Type
                If cboFieldtype.SelectedIndex = 0 Then
                    ' Index 0 means oil. Any other index, including -1 for no selection, saves as
                    ' gas/gas condensate.
                    FieldType = "Oil"
                Else
                    FieldType = "Gas/Gas Condensate"
                End If
                ' In VB, comparing a String with Nothing also matches an empty string, so an unset
                ' or empty value falls back to the user setting. The fields themselves are
                ' updated, not just the output.
                If ProfileType = Nothing Then ProfileType = My.Settings.ProfileType
                If ProfileUnits = Nothing Then ProfileUnits = My.Settings.ProfileUnits
                If ProfileFrequency = Nothing Then ProfileFrequency = My.Settings.ProfileFrequency
                .WriteElementString("FieldType", FieldType)
                .WriteElementString("ProfileType", ProfileType)
                .WriteElementString("ProfileUnits", ProfileUnits)
                .WriteElementString("ProfileFrequency", ProfileFrequency)
                'In Place
                Double.TryParse(txtFSTOOIP.Text, AllNumberStyles, curC, InPlace)
                ' InPlace is written only when it is positive. A reader must treat a missing
                ' element as no in-place volume given.
                If InPlace > 0 Then .WriteElementString("InPlace", InPlace.ToString(invC))

                ' Field profiles save decline parameters and a build-up list, and Well profiles
                ' save per-well and schedule lists. Any other ProfileType value leaves Main_Data
                ' with only the common elements above.
                If ProfileType = "Field" Then    '20100512
                    'Recovery
                    Double.TryParse(txtRecovery.Text, AllNumberStyles, curC, Reserve)
                    .WriteElementString("Reserve", Reserve.ToString(invC))
                    'Start Date
                    StartDate = dtStart.Value
                    ' Dates are written with the invariant culture, as the numbers are, so the text
                    ' is the same on every machine: slashes and Gregorian years.
                    .WriteElementString("StartDate", StartDate.ToString("dd/MM/yyyy", invC))
                    'Plateau
                    Double.TryParse(txtPlateauDuration.Text, AllNumberStyles, curC, Plateau_Duration)
                    .WriteElementString("Plateau_Duration", Plateau_Duration.ToString(invC))
                    Double.TryParse(txtDecline.Text, AllNumberStyles, curC, Plateau_Decline)
                    .WriteElementString("Plateau_Decline", Plateau_Decline.ToString(invC))
                    'Abandonment
                    Double.TryParse(txtAband.Text, AllNumberStyles, curC, Plateau_Qa)
                    .WriteElementString("Plateau_Qa", Plateau_Qa.ToString(invC))
                    'Swing
                    Double.TryParse(txtSwing.Text, AllNumberStyles, curC, Swing)
                    .WriteElementString("Swing", Swing.ToString(invC))
                    'Decline Type
                    If cboDecType.SelectedIndex = 0 Then DeclineType = "Exponential" Else DeclineType = "Hyperbolic"
                    .WriteElementString("DeclineType", DeclineType)
                    'Nfactor
                    Double.TryParse(txtnfactor.Text, AllNumberStyles, curC, NPower)
                    .WriteElementString("NPower", NPower.ToString(invC))
                    'Build-up
                    TabChange_BU()
                    ' TabChange_BU runs first, so BU and BUPeriods are read as it leaves them. The
                    ' list holds BUPeriods + 1 values starting at BU(1): with BUPeriods = 2 it
                    ' reads BU(1),BU(2),BU(3), and only the last value has no trailing comma.
                    Dim BU_string As String = ""
                    For i = 1 To BUPeriods + 1
                        If i < BUPeriods + 1 Then
                            BU_string += BU(i).ToString(invC) & ","
                        ElseIf i = BUPeriods + 1 Then
                            BU_string += BU(i).ToString(invC)
                        End If
                    Next
                    ' BUPeriods is written beside the list, so a reader must expect one more value
                    ' in BUString than this count.
                    .WriteElementString("BUPeriods", BUPeriods.ToString(invC))
                    .WriteElementString("BUString", BU_string)
                    'Field Facilities Abandonment Rate
                    .WriteElementString("FieldFacAband", FieldFacAband.ToString(invC))
                    'Field Facilities Abandonment Date
                    FieldFacAbandDate = Date.Parse(FindSOCM(dtFacAbandDateF.Value))
                    ' The abandonment date goes through FindSOCM and is stored back into
                    ' FieldFacAbandDate before writing, in the same dd/MM/yyyy invariant form as
                    ' StartDate.
                    .WriteElementString("FieldFacAbandDate", FieldFacAbandDate.ToString("dd/MM/yyyy", invC))
                    'Calculate Assoc Well Hydrocarcon Production
                    .WriteElementString("CalcAssocWells", CalcAssocWells.ToString(invC))
                    'Qi
                    Double.TryParse(txtFWellQi.Text, AllNumberStyles, curC, WellQi)
                    .WriteElementString("WellQi", WellQi.ToString(invC))
                    'Qf
                    Double.TryParse(txtFWellQf.Text, AllNumberStyles, curC, WellQf)
                    .WriteElementString("WellQf", WellQf.ToString(invC))
                    'Years
                    Double.TryParse(txtFWYears.Text, AllNumberStyles, curC, WellQiYrs)
                    .WriteElementString("WellQiYrs", WellQiYrs.ToString(invC))
                    'Qa
                    Double.TryParse(txtFWQa.Text, AllNumberStyles, curC, WellQa)
                    .WriteElementString("WellQa", WellQa.ToString(invC))
                    'Decline
                    Double.TryParse(txtFWDecline.Text, AllNumberStyles, curC, WellDecl)
                    .WriteElementString("WellDecl", WellDecl.ToString(invC))
                ElseIf ProfileType = "Well" Then
                    ' Both Well tab helpers run before NoWell, NoWellSched and the well arrays are
                    ' read. StartDate is written from the field as it stands, because this branch
                    ' does not read dtStart.
                    TabChange_Wells1()
                    TabChange_Wells2()
                    .WriteElementString("StartDate", StartDate.ToString("dd/MM/yyyy", invC))
                    .WriteElementString("NoWell", NoWell.ToString(invC))
                    .WriteElementString("NoWellSched", NoWellSched.ToString(invC))
                    ' These strings start as Nothing, and VB's += treats Nothing as an empty
                    ' string, so the first item appends cleanly. With NoWell = 0 the loop never
                    ' runs and they stay Nothing.
                    Dim WellNameString, WellQiString, WYearsString, WDecTypeString, WDeclineString, WnfactorString, WQaString As String
                    ' Seven parallel lists are built in step, and item i of each belongs to well
                    ' i. With NoWell = 3 each list reads a,b,c, so splitting any of them on commas
                    ' gives three entries in the same order.
                    For i = 1 To NoWell
                        If i < NoWell Then
                            WellNameString += WellName(i) & ","
                            WellQiString += monthly_WWellQi(i).ToString(invC) & ","
                            WYearsString += monthly_WYears(i).ToString(invC) & ","
                            ' Decline types are text and are appended without any formatting.
                            WDecTypeString += monthly_WDecType(i) & ","
                            WDeclineString += monthly_WDecline(i).ToString(invC) & ","
                            WnfactorString += monthly_Wnfactor(i).ToString(invC) & ","
                            WQaString += monthly_WQa(i).ToString(invC) & ","
                        ElseIf i = NoWell Then
                            WellNameString += WellName(i)
                            WellQiString += monthly_WWellQi(i).ToString(invC)
                            WYearsString += monthly_WYears(i).ToString(invC)
                            WDecTypeString += monthly_WDecType(i)
                            WDeclineString += monthly_WDecline(i).ToString(invC)
                            WnfactorString += monthly_Wnfactor(i).ToString(invC)
                            WQaString += monthly_WQa(i).ToString(invC)
                        End If
                    Next
                    .WriteElementString("WellNameString", WellNameString)
                    .WriteElementString("WellQiString", WellQiString)
                    .WriteElementString("WYearsString", WYearsString)
                    .WriteElementString("WDecTypeString", WDecTypeString)
                    .WriteElementString("WDeclineString", WDeclineString)
                    .WriteElementString("WnfactorString", WnfactorString)
                    .WriteElementString("WQaString", WQaString)
                    .WriteElementString("WellsQiSched", WellsQiSched.ToString(invC))
                    .WriteElementString("WellsFacAband", WellsFacAband.ToString(invC))
                    ' This date is formatted straight from FindSOCM of the picker value and is not
                    ' kept in a field.
                    .WriteElementString("WellsFacAbandDate", FindSOCM(dtFacAbandDate.Value).ToString("dd/MM/yyyy", invC))
                    .WriteElementString("WellsFacAbandRate", WellsFacAbandRate.ToString(invC))
                    'Now write the sorted information
                    Dim SchedEnableString, calcDateString, calcWellNameString, calcNoWellsString As String
                    For i = 1 To NoWellSched
                        If i < NoWellSched Then
                            SchedEnableString += SchedEnable(i) & ","
                            calcDateString += calcDate(i).ToString("dd/MM/yyyy", invC) & ","
                            calcWellNameString += calcWellName(i) & ","
                            calcNoWellsString += calcNoWells(i) & ","
                        ElseIf i = NoWellSched Then
                            SchedEnableString &= SchedEnable(i)
                            calcDateString += calcDate(i).ToString("dd/MM/yyyy", invC)
                            calcWellNameString += calcWellName(i)
                            calcNoWellsString &= calcNoWells(i)
                        End If
                    Next
                    .WriteElementString("SchedEnableString", SchedEnableString)
                    .WriteElementString("calcDateString", calcDateString)
                    .WriteElementString("calcWellNameString", calcWellNameString)
                    .WriteElementString("calcNoWellsString", calcNoWellsString)

                End If
                ' Closes Main_Data in both branches and also when neither branch matched.
                .WriteEndElement()

                'Associated Production
                .WriteStartElement("Associated_Production")

                ' Gas fields store only the recovery and Rs curve values. Oil fields also store
                ' SRecoveryType and the reservoir, PVT and saturation inputs. A reader should expect
                ' those only when FieldType is "Oil". Both store the shrinkage and condensate values.
                If FieldType <> "Oil" Then
                    'Result
                    Double.TryParse(txtSRecovery.Text, AllNumberStyles, curC, SRecovery)
                    Double.TryParse(txtRsi.Text, AllNumberStyles, curC, Rsi)
                    Double.TryParse(txtRsf.Text, AllNumberStyles, curC, Rsf)
                    ' Curve is taken from the up-down control's Value without parsing.
                    Curve = udCurve.Value
                    .WriteElementString("CalcAssocHydProd", CalcAssocHydProd.ToString(invC))
                    .WriteElementString("SRecovery", SRecovery.ToString(invC))
                    .WriteElementString("Rsi", Rsi.ToString(invC))
                    .WriteElementString("Rsf", Rsf.ToString(invC))
                    .WriteElementString("Curve", Curve.ToString(invC))
                Else
                    .WriteElementString("CalcAssocHydProd", CalcAssocHydProd.ToString(invC))
                    .WriteElementString("SRecoveryType", SRecoveryType.ToString(invC))
                    'Result
                    Double.TryParse(txtSRecovery.Text, AllNumberStyles, curC, SRecovery)
                    Double.TryParse(txtRsi.Text, AllNumberStyles, curC, Rsi)
                    Double.TryParse(txtRsf.Text, AllNumberStyles, curC, Rsf)
                    Curve = udCurve.Value
                    .WriteElementString("SRecovery", SRecovery.ToString(invC))
                    .WriteElementString("Rsi", Rsi.ToString(invC))
                    .WriteElementString("Rsf", Rsf.ToString(invC))
                    .WriteElementString("Curve", Curve.ToString(invC))
                    '(1) Average reservoir pressure
                    .WriteElementString("ResPa", ResPa.ToString(invC))
                    '(2) Reservoir pressure
                    .WriteElementString("ResPi", ResPi.ToString(invC))
                    '(3) Reservoir temperature
                    .WriteElementString("ResTi", ResTi.ToString(invC))
                    '(4) APIGravity
                    .WriteElementString("APIGravity", APIGravity.ToString(invC))
                    '(5) GasGravity
                    .WriteElementString("GasGravity", GasGravity.ToString(invC))
                    '(6) GOR
                    .WriteElementString("GOR", GOR.ToString(invC))
                    '(7) N2
                    .WriteElementString("N2", N2.ToString(invC))
                    '(8) CO2
                    .WriteElementString("CO2", CO2.ToString(invC))
                    '(9) H2S
                    .WriteElementString("H2S", H2S.ToString(invC))
                    '(10) Compressibility of Water at given Temp & Press
                    .WriteElementString("Cw", Cw.ToString(invC))
                    '(11) Compressibility of the Formation
                    .WriteElementString("Cf", Cf.ToString(invC))
                    '(12) Productivity Index of Gas-phase
                    .WriteElementString("krgep", krgep.ToString(invC))
                    '(13) Connate water saturation
                    .WriteElementString("Swc", Swc.ToString(invC))
                    '(14) Critical oil saturation
                    .WriteElementString("Sor", Sor.ToString(invC))
                    '(15) Critical gas saturation
                    .WriteElementString("Sgc", Sgc.ToString(invC))
                    '(16) Selected Pb Correlation
                    .WriteElementString("PbCorrelation", PbCorrelation)
                    '(17) Selected Bo Correlation
                    .WriteElementString("BoCorrelation", BoCorrelation)
                    '(18) Selected Oil Viscosity ( Uo ) Correlations
                    .WriteElementString("UoCorrelation", UoCorrelation)
                End If
                'Shrinkage
                CalcGasShrinkage = chkGasShrinkage.Checked
                ' The check box state is copied into CalcGasShrinkage before writing, so the field
                ' matches the file after the save.
                .WriteElementString("CalcGasShrinkage", CalcGasShrinkage.ToString(invC))
                Double.TryParse(txtCondAPI.Text, AllNumberStyles, curC, CondensateAPI)
                .WriteElementString("CondensateAPI", CondensateAPI.ToString(invC))
                ' The ratio in the case's units, as the box holds it (a metric Calculate leaves
                ' CondensateCGR in bbl/MMscf).
                Double.TryParse(txtCondCGR.Text, AllNumberStyles, curC, k)
                .WriteElementString("CondensateCGR", k.ToString(invC))

                'Associated Water
                If chkAssocWaterProd.Checked = True Then CalcAssocWatProd = True Else CalcAssocWatProd = False
                ' Boolean.ToString gives True or False, which Boolean.Parse reads back.
                .WriteElementString("CalcAssocWatProd", CalcAssocWatProd.ToString(invC))

                ' The water block is written only when the check box is on. The helper called
                ' first depends on FieldType (oil uses Water_NpNfw, otherwise Water_NpNWGR). It
                ' runs before NoNpPoints, No and Nw are written, so the file holds the values it
                ' leaves.
                If CalcAssocWatProd Then
                    'Result
                    If FieldType = "Oil" Then
                        Water_NpNfw()
                    Else
                        Water_NpNWGR()
                    End If
                    PredefinedfwType = cboFwNp.Text
                    .WriteElementString("PredefinedfwType", PredefinedfwType)
                    .WriteElementString("NoNpPoints", NoNpPoints.ToString(invC))
                    'NpRF
                    Double.TryParse(txtRF.Text, AllNumberStyles, curC, k)
                    ' The box holds a percentage and the file holds a fraction: 35 in txtRF saves
                    ' RecFactor as 0.35 and also leaves that fraction in the field.
                    RecFactor = k / 100
                    .WriteElementString("RecFactor", RecFactor.ToString(invC))
                    'Nw & No
                    Double.TryParse(txtAbandfw.Text, AllNumberStyles, curC, k)
                    ' The same percent-to-fraction step applies here: 95 in txtAbandfw becomes
                    ' Abandonfw = 0.95.
                    Abandonfw = k / 100
                    .WriteElementString("Abandonfw", Abandonfw.ToString(invC))
                    .WriteElementString("No", No.ToString(invC))
                    .WriteElementString("Nw", Nw.ToString(invC))
                End If

                .WriteEndElement()

                'Water_Injection
                .WriteStartElement("Water_Injection")
                'Check
                Dim checkWI, checkVR As Boolean
                If chkWInj.Checked Then checkWI = True Else checkWI = False
                ' checkVR records only whether rdoWatInj1 is checked. False covers every other
                ' state of that option.
                If rdoWatInj1.Checked Then checkVR = True Else checkVR = False
                .WriteElementString("checkWI", checkWI.ToString(invC))
                .WriteElementString("checkVR", checkVR.ToString(invC))
                'WellWatInjRate
                Double.TryParse(txtWInj.Text, AllNumberStyles, curC, WellWatInjRate)
                'Void Replacement
                Double.TryParse(txtWVoidRep.Text, AllNumberStyles, curC, k)
                'Bo
                Double.TryParse(txtBo.Text, AllNumberStyles, curC, OilBo)
                'Bw
                Double.TryParse(txtBw.Text, AllNumberStyles, curC, WatBw)
                'FieldFixedInjRate
                Double.TryParse(txtWInjRate.Text, AllNumberStyles, curC, FieldFixedInjRate)
                .WriteElementString("WellWatInjRate", WellWatInjRate.ToString(invC))
                ' k still holds the void replacement percent parsed above. It is stored as a
                ' fraction (100 becomes 1) and is not kept in any field.
                .WriteElementString("VoidageReplace", (k / 100).ToString(invC))
                .WriteElementString("OilBo", OilBo.ToString(invC))
                .WriteElementString("WatBw", WatBw.ToString(invC))
                .WriteElementString("FieldFixedInjRate", FieldFixedInjRate.ToString(invC))
                'WInjMaxVR
                .WriteElementString("WInjMaxVR", WInjMaxVR.ToString(invC))
                .WriteEndElement()

                'Gas Injection
                .WriteStartElement("Gas_Injection")
                'check
                Dim checkGI As Boolean
                If chkGInj.Checked Then checkGI = True Else checkGI = False
                'WellGasInjRate
                Double.TryParse(txtGInjWRate.Text, AllNumberStyles, curC, WellGasInjRate)
                'FieldGasInjPercent
                Double.TryParse(txtGInjPercent.Text, AllNumberStyles, curC, k)
                'FieldGasInjRate
                Double.TryParse(txtGInjRate.Text, AllNumberStyles, curC, FieldGasInjRate)
                'GasFuelFlare
                Double.TryParse(txtGasFuelFlare.Text, AllNumberStyles, curC, GasFuelFlare)
                .WriteElementString("checkGI", checkGI.ToString(invC))
                .WriteElementString("WellGasInjRate", WellGasInjRate.ToString(invC))
                ' k was last set from txtGInjPercent, so the percentage is saved as a fraction,
                ' with 40 becoming 0.4. Moving this write past another TryParse into k would save
                ' the wrong number.
                .WriteElementString("FieldGasInjPercent", (k / 100).ToString(invC))
                .WriteElementString("FieldGasInjRate", FieldGasInjRate.ToString(invC))
                .WriteElementString("GasFuelFlare", GasFuelFlare.ToString(invC))
                .WriteEndElement()

                'Gaslift
                .WriteStartElement("Gaslift")
                ' Gas lift values are parsed into their fields and written with no scaling.
                Double.TryParse(txtFieldGasLift.Text, AllNumberStyles, curC, FieldGasLift)   'GasLift
                Double.TryParse(txtWellGasLift.Text, AllNumberStyles, curC, WellGasLift)   'GasLift
                .WriteElementString("FieldGasLift", FieldGasLift.ToString(invC))   'GasLift
                .WriteElementString("WellGasLift", WellGasLift.ToString(invC))   'GasLift
                .WriteEndElement()

                '17.02.2010
                'Workovers
                .WriteStartElement("Workovers")
                'Frequency
                Double.TryParse(txtPWorkoverFreq.Text, AllNumberStyles, curC, PWellWOFrequency)
                Double.TryParse(txtWIWorkoverFreq.Text, AllNumberStyles, curC, WIWellWOFrequency)
                Double.TryParse(txtGIWorkoverFreq.Text, AllNumberStyles, curC, GIWellWOFrequency)
                ' The three frequencies are saved as parsed, with no division or unit change.
                .WriteElementString("PWellWOFrequency", PWellWOFrequency.ToString(invC))
                .WriteElementString("WIWellWOFrequency", WIWellWOFrequency.ToString(invC))
                .WriteElementString("GIWellWOFrequency", GIWellWOFrequency.ToString(invC))
                .WriteEndElement()

                'Facilities
                .WriteStartElement("Facilities")
                'Number of points
                TabChange_FacConst()
                ' TabChange_FacConst runs first, so NoFacPoints and the fac arrays are read as it
                ' leaves them. The count is written ahead of the lists so a reader can check each
                ' split list against it.
                .WriteElementString("NoFacPoints", NoFacPoints.ToString(invC))
                Dim YearString, DowntimeString, OilSepString, TotLiqString, GasCompString, GasInjString, WatProdString, WatInjString As String
                ' Eight lists are built in step over the facility points. With NoFacPoints = 2
                ' each list holds two comma-separated values, and item i of every list belongs to
                ' point i.
                For i = 1 To NoFacPoints
                    If i < NoFacPoints Then
                        YearString += facYear(i) & ","
                        DowntimeString += facDowntime(i).ToString(invC) & ","
                        OilSepString += facOilSep(i).ToString(invC) & ","
                        TotLiqString += facTotLiq(i).ToString(invC) & ","
                        WatProdString += facWatProd(i).ToString(invC) & ","
                        WatInjString += facWatInj(i).ToString(invC) & ","
                        GasInjString += facGasInj(i).ToString(invC) & ","
                        GasCompString += facGasComp(i).ToString(invC) & ","
                    ElseIf i = NoFacPoints Then
                        YearString &= facYear(i)
                        DowntimeString += facDowntime(i).ToString(invC)
                        OilSepString += facOilSep(i).ToString(invC)
                        TotLiqString += facTotLiq(i).ToString(invC)
                        WatProdString += facWatProd(i).ToString(invC)
                        WatInjString += facWatInj(i).ToString(invC)
                        GasInjString += facGasInj(i).ToString(invC)
                        GasCompString += facGasComp(i).ToString(invC)
                    End If
                Next
                .WriteElementString("YearString", YearString)
                .WriteElementString("DowntimeString", DowntimeString)
                .WriteElementString("OilSepString", OilSepString)
                .WriteElementString("TotLiqString", TotLiqString)
                .WriteElementString("WatProdString", WatProdString)
                .WriteElementString("WatInjString", WatInjString)
                .WriteElementString("GasInjString", GasInjString)
                .WriteElementString("GasCompString", GasCompString)
                .WriteEndElement()

                ' Closes Profile_Data, the root opened at the start.
                .WriteEndElement()

                'have to write the end of the doco by closing
                .Close()
            End With

        Catch ex As Exception

            ' Any error during writing is shown in a message box and not rethrown, so the caller
            ' gets no exception. The file keeps whatever had been written before the failure.
            MsgBox(ex.Message)

        Finally
            ' Runs on both success and error, so the writer is closed either way. On the success
            ' path it was already closed inside the With block.
            objTextWriter.Close()
        End Try

    End Sub

#End Region

End Class
