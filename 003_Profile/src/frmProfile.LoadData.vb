' Reads a saved profile XML file into the form's fields and controls, then sets up the controls
' that depend on them. A forward-only XmlTextReader loop matches each element by name. Scalar
' values go straight into form fields, and usually into their text boxes. Comma-separated lists
' are kept as string arrays. After the reader is closed, the profile type, units and frequency are
' applied, the lists are copied into the 1-based well, schedule and facility arrays, and grid-fill
' methods and event handlers are called so the UI matches the loaded values. Counts read from the
' file (BUPeriods, NoWell, NoWellSched, NoFacPoints) bound the copy loops, so each list must hold
' at least that many entries.
Imports System.Globalization
Imports System.Globalization.CultureInfo
Imports c1.C1Excel
Imports dotnet2 = System.Windows.Forms.DataVisualization.Charting
Imports System.Math

Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region "Load Data"
    ''' <summary>
    ''' Loads one profile file into the form. Values go into the form's own fields, not local
    ''' copies, so any field whose element is missing from the file keeps whatever it held before
    ''' the call. The file must exist and be readable XML; errors from the reader or from converting
    ''' an element's text to a typed field are not caught here.
    ''' </summary>
    Private Sub LoadData(file_name As String)

        ' The reader is created only once the file name and title have been set below; it is
        ' closed after the read loop ends.
        Dim m As Xml.XmlTextReader = Nothing

        ' The list strings stay Nothing when their element is absent. In Visual Basic, Nothing
        ' compares equal to "", so the later "<> """ tests treat a missing element the same as an
        ' empty one.
        Dim BUString As String
        ' These three flags start as False, so a file without checkGI, checkVR or checkWI leaves
        ' gas injection, voidage replacement and water injection switched off in the later UI
        ' setup.
        Dim checkGI As Boolean
        Dim checkVR As Boolean
        Dim checkWI As Boolean
        Dim WDecTypeString As String
        Dim WDeclineString As String
        Dim WnfactorString As String
        Dim WQaString As String

        Dim WellNameString As String
        Dim WellQiString As String
        Dim WYearsString As String
        Dim SchedEnableString As String
        Dim calcDateString As String
        Dim calcWellNameString As String
        Dim calcNoWellsString As String
        Dim FrequencyString As String

        Dim TotLiqString As String
        Dim WatProdString As String
        Dim WatInjString As String
        Dim GasInjString As String
        Dim GasCompString As String
        Dim YearString As String
        Dim DowntimeString As String
        Dim OilSepString As String

        ' Each array stays Nothing unless its matching string was found and is not empty. The copy
        ' loops after the reader only index an array when every string in its group passed that
        ' test.
        Dim BUArr() As String
        Dim WellNameArr() As String
        Dim WellQiArr() As String
        Dim WYearsArr() As String
        Dim WDecTypeArr() As String
        Dim WDeclineArr() As String
        Dim WnfactorArr() As String
        Dim WQaArr() As String
        Dim SchedEnableArr() As String
        Dim calcDateArr() As String
        Dim calcWellNameArr() As String
        Dim calcNoWellsArr() As String
        Dim YearArr() As String
        Dim DowntimeArr() As String
        Dim OilSepArr() As String
        Dim TotLiqArr() As String
        Dim WatProdArr() As String
        Dim WatInjArr() As String
        Dim GasInjArr() As String
        Dim GasCompArr() As String

        Dim nrow As Integer = 1
        Dim BUrow As Integer = 1

        ' The file name, the name and folder Save writes to, and the title are set before parsing,
        ' so they already name the new file if reading fails part way through.
        m_FileName = file_name
        ' documentName and documentPath split the full path into the bare file name and its
        ' folder.
        documentName = IO.Path.GetFileName(file_name) : documentPath = IO.Path.GetDirectoryName(file_name)
        Text = "Profile [" & FileStuff.FileTitle(m_FileName) & "]"

#Region "Read the data from the XML file"

        m = New Xml.XmlTextReader(file_name)
        ' With whitespace nodes dropped, the single Read after a start tag lands directly on that
        ' element's text node, which every branch below relies on to get the value from .Value.
        m.WhitespaceHandling = Xml.WhitespaceHandling.None
        ' With no resolver, external resources referenced by the file, such as a DTD, are not
        ' fetched while reading.
        m.XmlResolver = Nothing

        With m

            ' Elements are matched by name wherever they appear, so their order in the file does
            ' not matter, except where a branch compares its value with an earlier one. If an
            ' element appears twice, the later one wins. IsStartElement keeps end tags of the same
            ' name from matching.
            Do While .Read

                If .Name.Equals("FieldName") AndAlso .IsStartElement Then
                    .Read()
                    ' FieldName is always stored, but the text box is only overwritten when the
                    ' name is not empty, so an empty element keeps the text already shown.
                    FieldName = .Value
                    If FieldName <> "" Then txtFieldName.Text = FieldName

                ElseIf .Name.Equals("FieldType") AndAlso .IsStartElement Then
                    .Read()
                    FieldType = .Value
                    ' Only the exact text "Oil" selects the first entry; any other value,
                    ' including an empty one, selects index 1.
                    If FieldType = "Oil" Then
                        cboFieldtype.SelectedIndex = 0
                    Else
                        cboFieldtype.SelectedIndex = 1
                    End If

                ElseIf .Name.Equals("AreaUnits") AndAlso .IsStartElement Then
                    .Read()
                    ' The element text is converted implicitly to the integer index, so it must be
                    ' a number within the combo's item range. OldArea is set to the same index so
                    ' it matches the unit the values were saved in.
                    cboArea.SelectedIndex = .Value
                    OldArea = cboArea.SelectedIndex

                ElseIf .Name.Equals("FieldArea") AndAlso .IsStartElement Then
                    .Read()
                    ' Double.TryParse sets FieldArea to 0 when the text does not parse. The > 0
                    ' test then leaves the text box unchanged for bad text, zero and negative
                    ' values alike.
                    Double.TryParse(.Value, AllNumberStyles, invC, FieldArea)
                    ' Assigning a Double to Text converts it with the current culture, so the box
                    ' shows the number in the user's own format.
                    If FieldArea > 0 Then txtArea.Text = FieldArea

                ElseIf .Name.Equals("ProfileType") AndAlso .IsStartElement Then
                    .Read()
                    ' ProfileType and ProfileUnits are only stored here; the tabs, unit combo and
                    ' unit labels are set from them after the loop.
                    ProfileType = .Value

                ElseIf .Name.Equals("ProfileUnits") AndAlso .IsStartElement Then
                    .Read()
                    ProfileUnits = .Value

                ElseIf .Name.Equals("ProfileFrequency") AndAlso .IsStartElement Then
                    .Read()
                    ' The value is kept in two places because ProfileFrequency can be changed by
                    ' handlers that run during loading, while FrequencyString keeps the file's
                    ' text for the combo setup further down.
                    ProfileFrequency = .Value
                    FrequencyString = .Value

                ElseIf .Name.Equals("InPlace") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, InPlace)
                    If InPlace > 0 Then txtFSTOOIP.Text = InPlace

                ElseIf .Name.Equals("Reserve") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, Reserve)
                    If Reserve > 0 Then txtRecovery.Text = Reserve

                ElseIf .Name.Equals("StartDate") AndAlso .IsStartElement Then
                    .Read()
                    Dim Date1 As Date
                    Dim Date2 As Date
                    ' The first pattern is tried as SaveData writes it (slashes, Gregorian years),
                    ' then in the current culture; in the second, the month abbreviation must be
                    ' in the user's language. A match on the second pattern overrides the first.
                    Date.TryParseExact(.Value, "dd/MM/yyyy", InvariantCulture, DateTimeStyles.AssumeLocal, Date1)
                    ' The current-culture retry runs only if the invariant parse left Date1 at the
                    ' not-parsed value that the DateValue comparisons test for.
                    If Date1 = DateValue("#12:00:00 AM#") Then Date.TryParseExact(.Value, "dd/MM/yyyy", CurrentCulture, DateTimeStyles.AssumeLocal, Date1)
                    Date.TryParseExact(.Value, "dd MMM yyyy", CurrentCulture, DateTimeStyles.AssumeLocal, Date2)
                    If Date1 <> DateValue("#12:00:00 AM#") Then StartDate = Date1
                    If Date2 <> DateValue("#12:00:00 AM#") Then StartDate = Date2
                    ' If neither pattern matches, StartDate keeps its value from before the call,
                    ' and that is the date the picker shows.
                    dtStart.Value = StartDate

                ElseIf .Name.Equals("Plateau_Duration") AndAlso .IsStartElement Then
                    .Read()
                    ' Plateau_Duration is copied to its text box with no > 0 test, so a zero from
                    ' the file is shown too.
                    Plateau_Duration = .Value
                    txtPlateauDuration.Text = Plateau_Duration

                ElseIf .Name.Equals("Plateau_Decline") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, Plateau_Decline)
                    If Plateau_Decline > 0 Then txtDecline.Text = Plateau_Decline

                ElseIf .Name.Equals("Plateau_Qa") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, Plateau_Qa)
                    If Plateau_Qa > 0 Then txtAband.Text = Plateau_Qa

                ElseIf .Name.Equals("Swing") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, Swing)
                    If Swing > 0 Then txtSwing.Text = Swing

                ElseIf .Name.Equals("NPower") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, NPower)
                    If NPower > 0 Then txtnfactor.Text = NPower

                ElseIf .Name.Equals("DeclineType") AndAlso .IsStartElement Then
                    .Read()
                    DeclineType = .Value
                    ' Only "Exponential" selects index 0; every other value selects index 1.
                    If DeclineType = "Exponential" Then
                        cboDecType.SelectedIndex = 0
                    Else
                        cboDecType.SelectedIndex = 1
                    End If

                ElseIf .Name.Equals("BUPeriods") AndAlso .IsStartElement Then
                    .Read()
                    ' BUPeriods sets the length of the build-up copy loop after the reader closes;
                    ' that loop reads BUPeriods + 1 entries.
                    BUPeriods = .Value

                ElseIf .Name.Equals("BUString") AndAlso .IsStartElement Then
                    .Read()
                    BUString = .Value
                    If BUString <> "" Then
                        ' Splitting on commas gives one string per build-up entry; they are parsed
                        ' into BU only after the whole file has been read.
                        BUArr = BUString.Split(","c)
                    End If

                ElseIf .Name.Equals("FieldFacAband") AndAlso .IsStartElement Then
                    .Read()
                    ' The text is converted implicitly to the field's type and then to the check
                    ' box's Boolean, so it must be convertible, for example "True" or "False".
                    FieldFacAband = .Value
                    chkFacilitiesAbandonmentF.Checked = FieldFacAband

                ElseIf .Name.Equals("FieldFacAbandDate") AndAlso .IsStartElement Then
                    .Read()
                    Dim F1 As Date
                    Dim F2 As Date
                    ' Same two-pattern parse as StartDate. If both parses fail, FieldFacAbandDate
                    ' and the picker keep their earlier value.
                    Date.TryParseExact(.Value, "dd/MM/yyyy", InvariantCulture, DateTimeStyles.AssumeLocal, F1)
                    If F1 = DateValue("#12:00:00 AM#") Then Date.TryParseExact(.Value, "dd/MM/yyyy", CurrentCulture, DateTimeStyles.AssumeLocal, F1)
                    Date.TryParseExact(.Value, "dd MMM yyyy", CurrentCulture, DateTimeStyles.AssumeLocal, F2)
                    If F1 <> DateValue("#12:00:00 AM#") Then FieldFacAbandDate = F1
                    If F2 <> DateValue("#12:00:00 AM#") Then FieldFacAbandDate = F2
                    dtFacAbandDateF.Value = FieldFacAbandDate

                ElseIf .Name.Equals("CalcAssocWells") AndAlso .IsStartElement Then
                    .Read()
                    CalcAssocWells = .Value
                    ' The element text must convert to a Boolean for the check box, as with
                    ' FieldFacAband.
                    chkAssocWells.Checked = CalcAssocWells

                ElseIf .Name.Equals("WellQi") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, WellQi)
                    ' The well rate fields follow the same rule as the field values: text that
                    ' does not parse becomes 0 and leaves the text box as it was.
                    If WellQi > 0 Then txtFWellQi.Text = WellQi

                ElseIf .Name.Equals("WellQf") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, WellQf)
                    If WellQf > 0 Then txtFWellQf.Text = WellQf

                ElseIf .Name.Equals("WellQiYrs") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, WellQiYrs)
                    If WellQiYrs > 0 Then txtFWYears.Text = WellQiYrs

                ElseIf .Name.Equals("WellQa") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, WellQa)
                    If WellQa > 0 Then txtFWQa.Text = WellQa

                ElseIf .Name.Equals("WellDecl") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, WellDecl)
                    If WellDecl > 0 Then txtFWDecline.Text = WellDecl
                    ' The check box is set by comparing with Plateau_Decline as it stands at this
                    ' point. That value comes from the file only if its element came earlier;
                    ' otherwise it is the value from before the call. For example, 0.1 and 0.1
                    ' tick the box, 0.1 and 0.12 clear it.
                    If WellDecl = Plateau_Decline Then chkWellDecline.Checked = True Else chkWellDecline.Checked = False

                ElseIf .Name.Equals("NoWell") AndAlso .IsStartElement Then
                    .Read()
                    ' NoWell and NoWellSched bound the well and schedule copy loops, so each well
                    ' list must have at least NoWell entries and each schedule list at least
                    ' NoWellSched.
                    NoWell = .Value

                ElseIf .Name.Equals("NoWellSched") AndAlso .IsStartElement Then
                    .Read()
                    NoWellSched = .Value

                ElseIf .Name.Equals("WellNameString") AndAlso .IsStartElement Then
                    .Read()
                    WellNameString = .Value
                    If WellNameString <> "" Then
                        ' Entry k of every well list belongs to well k + 1; the copy loop reads
                        ' them all at the same index, so the lists must stay aligned.
                        WellNameArr = WellNameString.Split(","c)
                    End If

                ElseIf .Name.Equals("WellQiString") AndAlso .IsStartElement Then
                    .Read()
                    WellQiString = .Value
                    If WellQiString <> "" Then
                        WellQiArr = WellQiString.Split(","c)
                    End If

                ElseIf .Name.Equals("WYearsString") AndAlso .IsStartElement Then
                    .Read()
                    WYearsString = .Value
                    If WYearsString <> "" Then
                        WYearsArr = WYearsString.Split(","c)
                    End If

                ElseIf .Name.Equals("WDecTypeString") AndAlso .IsStartElement Then
                    .Read()
                    WDecTypeString = .Value
                    If WDecTypeString <> "" Then
                        WDecTypeArr = WDecTypeString.Split(","c)
                    End If

                ElseIf .Name.Equals("WDeclineString") AndAlso .IsStartElement Then
                    .Read()
                    WDeclineString = .Value
                    If WDeclineString <> "" Then
                        WDeclineArr = WDeclineString.Split(","c)
                    End If

                ElseIf .Name.Equals("WnfactorString") AndAlso .IsStartElement Then
                    .Read()
                    WnfactorString = .Value
                    If WnfactorString <> "" Then
                        WnfactorArr = WnfactorString.Split(","c)
                    End If

                ElseIf .Name.Equals("WQaString") AndAlso .IsStartElement Then
                    .Read()
                    WQaString = .Value
                    If WQaString <> "" Then
                        WQaArr = WQaString.Split(","c)
                    End If

                ElseIf .Name.Equals("SchedEnableString") AndAlso .IsStartElement Then
                    .Read()
                    SchedEnableString = .Value
                    If SchedEnableString <> "" Then
                        ' The schedule lists are aligned the same way: entry k of each one
                        ' describes schedule row k + 1.
                        SchedEnableArr = SchedEnableString.Split(","c)
                    End If

                ElseIf .Name.Equals("calcDateString") AndAlso .IsStartElement Then
                    .Read()
                    calcDateString = .Value
                    If calcDateString <> "" Then
                        ' Dates in this list are kept as text here and parsed row by row later,
                        ' with the same two patterns used for StartDate.
                        calcDateArr = calcDateString.Split(","c)
                    End If

                ElseIf .Name.Equals("calcWellNameString") AndAlso .IsStartElement Then
                    .Read()
                    calcWellNameString = .Value
                    If calcWellNameString <> "" Then
                        calcWellNameArr = calcWellNameString.Split(","c)

                    End If

                ElseIf .Name.Equals("calcNoWellsString") AndAlso .IsStartElement Then
                    .Read()
                    calcNoWellsString = .Value
                    If calcNoWellsString <> "" Then
                        calcNoWellsArr = calcNoWellsString.Split(","c)

                    End If

                ElseIf .Name.Equals("WellsQiSched") AndAlso .IsStartElement Then
                    .Read()
                    WellsQiSched = .Value
                    chkWellsQiSchedule.Checked = WellsQiSched

                ElseIf .Name.Equals("WellsFacAband") AndAlso .IsStartElement Then
                    .Read()
                    WellsFacAband = .Value
                    chkFacilitiesAbandonment.Checked = WellsFacAband

                ElseIf .Name.Equals("WellsFacAbandDate") AndAlso .IsStartElement Then
                    .Read()
                    Dim W1 As Date
                    Dim W2 As Date
                    Date.TryParseExact(.Value, "dd/MM/yyyy", InvariantCulture, DateTimeStyles.AssumeLocal, W1)
                    If W1 = DateValue("#12:00:00 AM#") Then Date.TryParseExact(.Value, "dd/MM/yyyy", CurrentCulture, DateTimeStyles.AssumeLocal, W1)
                    Date.TryParseExact(.Value, "dd MMM yyyy", CurrentCulture, DateTimeStyles.AssumeLocal, W2)
                    If W1 <> DateValue("#12:00:00 AM#") Then WellsFacAbandDate = W1
                    If W2 <> DateValue("#12:00:00 AM#") Then WellsFacAbandDate = W2
                    ' Same two-pattern parse as StartDate. If neither matches, the previous
                    ' WellsFacAbandDate is shown.
                    dtFacAbandDate.Value = WellsFacAbandDate

                ElseIf .Name.Equals("WellsFacAbandRate") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, WellsFacAbandRate)
                    ' Unlike most values, the rate is shown even when it is 0 or did not parse.
                    txtFacAbandRate.Text = WellsFacAbandRate

                ElseIf .Name.Equals("CalcAssocHydProd") AndAlso .IsStartElement Then
                    .Read()
                    ' CalcAssocHydProd, SRecoveryType and the other flags read here are applied to
                    ' the check boxes and option buttons after the loop.
                    CalcAssocHydProd = .Value

                ElseIf .Name.Equals("SRecoveryType") AndAlso .IsStartElement Then
                    .Read()
                    SRecoveryType = .Value

                ElseIf .Name.Equals("SRecovery") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, SRecovery)
                    If SRecovery > 0 Then txtSRecovery.Text = SRecovery

                ElseIf .Name.Equals("Rsi") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, Rsi)
                    If Rsi > 0 Then txtRsi.Text = Rsi

                ElseIf .Name.Equals("Rsf") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, Rsf)
                    If Rsf > 0 Then txtRsf.Text = Rsf

                ElseIf .Name.Equals("Curve") AndAlso .IsStartElement Then
                    .Read()
                    Curve = .Value
                    ' The up-down is only updated when the value is within its Minimum to Maximum
                    ' range, since setting a NumericUpDown outside that range raises an exception.
                    ' Curve itself still holds the file's value.
                    If Curve >= udCurve.Minimum And Curve <= udCurve.Maximum Then udCurve.Value = Curve

                ElseIf .Name.Equals("ResPa") AndAlso .IsStartElement Then
                    .Read()
                    ' This block of fluid and rock values is stored only in fields; LoadData puts
                    ' none of them into a control.
                    Double.TryParse(.Value, AllNumberStyles, invC, ResPa)

                ElseIf .Name.Equals("ResPi") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, ResPi)

                ElseIf .Name.Equals("ResTi") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, ResTi)

                ElseIf .Name.Equals("APIGravity") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, APIGravity)

                ElseIf .Name.Equals("GasGravity") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, GasGravity)

                ElseIf .Name.Equals("GOR") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, GOR)

                ElseIf .Name.Equals("N2") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, N2)

                ElseIf .Name.Equals("CO2") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, CO2)

                ElseIf .Name.Equals("H2S") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, H2S)

                ElseIf .Name.Equals("Cw") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, Cw)

                ElseIf .Name.Equals("Cf") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, Cf)

                ElseIf .Name.Equals("krgep") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, krgep)

                ElseIf .Name.Equals("Swc") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, Swc)

                ElseIf .Name.Equals("Sor") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, Sor)

                ElseIf .Name.Equals("Sgc") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, Sgc)

                ElseIf .Name.Equals("PbCorrelation") AndAlso .IsStartElement Then
                    .Read()
                    PbCorrelation = .Value

                ElseIf .Name.Equals("BoCorrelation") AndAlso .IsStartElement Then
                    .Read()
                    BoCorrelation = .Value

                ElseIf .Name.Equals("UoCorrelation") AndAlso .IsStartElement Then
                    .Read()
                    UoCorrelation = .Value

                ElseIf .Name.Equals("CalcGasShrinkage") AndAlso .IsStartElement Then
                    .Read()
                    ' CalcGasShrinkage is applied after the loop, when its check box is set and
                    ' its handler is called.
                    CalcGasShrinkage = .Value

                ElseIf .Name.Equals("CondensateAPI") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, CondensateAPI)
                    If CondensateAPI > 0 Then txtCondAPI.Text = CondensateAPI

                ElseIf .Name.Equals("CondensateCGR") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, CondensateCGR)
                    If CondensateCGR > 0 Then txtCondCGR.Text = CondensateCGR

                ElseIf .Name.Equals("CalcAssocWatProd") AndAlso .IsStartElement Then
                    .Read()
                    CalcAssocWatProd = .Value

                ElseIf .Name.Equals("PredefinedfwType") AndAlso .IsStartElement Then
                    .Read()
                    PredefinedfwType = .Value

                ElseIf .Name.Equals("NoNpPoints") AndAlso .IsStartElement Then
                    .Read()
                    NoNpPoints = .Value

                ElseIf .Name.Equals("RecFactor") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, RecFactor)
                    ' RecFactor is kept as a fraction but shown as a percentage: 0.35 from the
                    ' file shows as 35. Abandonfw, VoidageReplace and FieldGasInjPercent follow
                    ' the same rule.
                    If RecFactor > 0 Then txtRF.Text = RecFactor * 100

                ElseIf .Name.Equals("Abandonfw") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, Abandonfw)
                    If Abandonfw > 0 Then txtAbandfw.Text = Abandonfw * 100

                ElseIf .Name.Equals("No") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, No)
                    ' Format "F6" always shows six decimals, so 2 appears as 2.000000. Both the
                    ' text box and udLate are written even when the exponent did not parse.
                    txtCoreyNo.Text = Format(No, "F6")
                    udLate.Value = 0

                ElseIf .Name.Equals("Nw") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, Nw)
                    ' As with No, the exponent is shown with six decimals, and then udEarly is set
                    ' back to 0.
                    txtCoreyNw.Text = Format(Nw, "F6")
                    udEarly.Value = 0

                ElseIf .Name.Equals("checkWI") AndAlso .IsStartElement Then
                    .Read()
                    ' checkWI, checkVR and checkGI only fill the local flags; they choose the
                    ' injection UI state after the reader closes.
                    checkWI = .Value

                ElseIf .Name.Equals("checkVR") AndAlso .IsStartElement Then
                    .Read()
                    checkVR = .Value

                ElseIf .Name.Equals("WellWatInjRate") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, WellWatInjRate)
                    If WellWatInjRate > 0 Then txtWInj.Text = WellWatInjRate

                ElseIf .Name.Equals("VoidageReplace") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, VoidageReplace)
                    If VoidageReplace > 0 Then txtWVoidRep.Text = VoidageReplace * 100

                ElseIf .Name.Equals("OilBo") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, OilBo)
                    If OilBo > 0 Then txtBo.Text = OilBo

                ElseIf .Name.Equals("WatBw") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, WatBw)
                    If WatBw > 0 Then txtBw.Text = WatBw

                ElseIf .Name.Equals("FieldFixedInjRate") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, FieldFixedInjRate)
                    If FieldFixedInjRate > 0 Then txtWInjRate.Text = FieldFixedInjRate

                ElseIf .Name.Equals("WInjMaxVR") AndAlso .IsStartElement Then
                    .Read()
                    ' WInjMaxVR reaches its check box only when checkVR is true in the setup
                    ' below.
                    WInjMaxVR = .Value

                ElseIf .Name.Equals("checkGI") AndAlso .IsStartElement Then
                    .Read()
                    checkGI = .Value

                ElseIf .Name.Equals("WellGasInjRate") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, WellGasInjRate)
                    If WellGasInjRate > 0 Then txtGInjWRate.Text = WellGasInjRate

                ElseIf .Name.Equals("FieldGasInjPercent") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, FieldGasInjPercent)
                    If FieldGasInjPercent > 0 Then txtGInjPercent.Text = FieldGasInjPercent * 100

                ElseIf .Name.Equals("FieldGasInjRate") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, FieldGasInjRate)
                    If FieldGasInjRate > 0 Then txtGInjRate.Text = FieldGasInjRate

                ElseIf .Name.Equals("GasFuelFlare") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, GasFuelFlare)
                    If GasFuelFlare > 0 Then txtGasFuelFlare.Text = GasFuelFlare

                ElseIf .Name.Equals("PWellWOFrequency") AndAlso .IsStartElement Then
                    .Read()
                    PWellWOFrequency = .Value
                    ' The frequency is converted implicitly from the element text, and the text
                    ' box is set only for positive values.
                    If PWellWOFrequency > 0 Then txtPWorkoverFreq.Text = PWellWOFrequency

                ElseIf .Name.Equals("WIWellWOFrequency") AndAlso .IsStartElement Then
                    .Read()
                    WIWellWOFrequency = .Value
                    If WIWellWOFrequency > 0 Then txtWIWorkoverFreq.Text = WIWellWOFrequency

                ElseIf .Name.Equals("GIWellWOFrequency") AndAlso .IsStartElement Then
                    .Read()
                    GIWellWOFrequency = .Value
                    If GIWellWOFrequency > 0 Then txtGIWorkoverFreq.Text = GIWellWOFrequency

                ElseIf .Name.Equals("FieldGasLift") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, FieldGasLift)
                    If FieldGasLift > 0 Then txtFieldGasLift.Text = FieldGasLift

                ElseIf .Name.Equals("WellGasLift") AndAlso .IsStartElement Then
                    .Read()
                    Double.TryParse(.Value, AllNumberStyles, invC, WellGasLift)
                    If WellGasLift > 0 Then txtWellGasLift.Text = WellGasLift

                    'FACILITIES CONSTRAINTS
                ElseIf .Name.Equals("NoFacPoints") AndAlso .IsStartElement Then
                    .Read()
                    ' NoFacPoints sets how many entries of each facilities list are copied; a
                    ' value of 0 skips the copy and the grid refill.
                    NoFacPoints = .Value

                ElseIf .Name.Equals("YearString") AndAlso .IsStartElement Then
                    .Read()
                    YearString = .Value
                    If YearString <> "" Then
                        ' The eight facilities lists are aligned: entry k of each one describes
                        ' facilities row k + 1.
                        YearArr = YearString.Split(","c)
                    End If

                ElseIf .Name.Equals("DowntimeString") AndAlso .IsStartElement Then
                    .Read()
                    DowntimeString = .Value
                    If DowntimeString <> "" Then
                        DowntimeArr = DowntimeString.Split(","c)
                    End If

                ElseIf .Name.Equals("OilSepString") AndAlso .IsStartElement Then
                    .Read()
                    OilSepString = .Value
                    If OilSepString <> "" Then
                        OilSepArr = OilSepString.Split(","c)
                    End If

                ElseIf .Name.Equals("TotLiqString") AndAlso .IsStartElement Then
                    .Read()
                    TotLiqString = .Value
                    If TotLiqString <> "" Then
                        TotLiqArr = TotLiqString.Split(","c)
                    End If

                ElseIf .Name.Equals("WatProdString") AndAlso .IsStartElement Then
                    .Read()
                    WatProdString = .Value
                    If WatProdString <> "" Then
                        WatProdArr = WatProdString.Split(","c)
                    End If

                ElseIf .Name.Equals("WatInjString") AndAlso .IsStartElement Then
                    .Read()
                    WatInjString = .Value
                    If WatInjString <> "" Then
                        WatInjArr = WatInjString.Split(","c)
                    End If

                ElseIf .Name.Equals("GasInjString") AndAlso .IsStartElement Then
                    .Read()
                    GasInjString = .Value
                    If GasInjString <> "" Then
                        GasInjArr = GasInjString.Split(","c)
                    End If

                ElseIf .Name.Equals("GasCompString") AndAlso .IsStartElement Then
                    .Read()
                    GasCompString = .Value
                    If GasCompString <> "" Then
                        GasCompArr = GasCompString.Split(","c)
                    End If

                End If
            Loop
        End With
        ' Closing releases the file before the UI setup below, which reads only from the fields
        ' and arrays filled above.
        m.Close()
#End Region

#Region "Transfert string arrays results to vectors"

        ' Build-up values are only used for a Field profile. With BUPeriods = 3, BUArr(0) to
        ' BUArr(3) go into BU(1) to BU(4), so the list needs at least BUPeriods + 1 entries.
        If ProfileType = "Field" Then
            If BUString <> "" Then
                For i = 1 To BUPeriods + 1
                    Double.TryParse(BUArr(i - 1), AllNumberStyles, invC, BU(i))
                Next
            End If

            ' The grid is refilled for every Field profile, even when no build-up list was read,
            ' in which case it shows BU as it was.
            GridFill_Buildup()
        End If

        If ProfileType = "Well" Then


            ' A Well profile hides the field tab and brings the well tab forward; any ProfileType
            ' other than "Well" or "Field" leaves the tabs and combo as they were.
            TabField.Visible = False
            TabPageWell.Visible = True
            TabMain.SelectedTab = TabPageWell
            cboProfileType.SelectedIndex = 1
        ElseIf ProfileType = "Field" Then
            TabField.Visible = True
            TabMain.SelectedTab = TabField
            TabPageWell.Visible = False
            cboProfileType.SelectedIndex = 0
        End If

        ' Any other ProfileUnits value leaves cboUnits unchanged; ProfileFrequency below behaves
        ' the same way. The values read are already in the file's units, so OldUnits names them
        ' first and the units handler converts nothing; the units are kept as the handler keeps
        ' them.
        If ProfileUnits = "Metric" Then
            OldUnits = 1
            cboUnits.SelectedIndex = 1
        ElseIf ProfileUnits = "Oilfield" Then
            OldUnits = 0
            cboUnits.SelectedIndex = 0
        End If
        ' The units read from the file are also stored in the application settings.
        My.Settings.ProfileUnits = ProfileUnits
        ' FieldUnits is called after the unit combo has been set, with the field type and units
        ' just read.
        FieldUnits(FieldType, ProfileUnits)

        ' The file's frequency is applied from FrequencyString, since the StartDate read above
        ' may have reset ProfileFrequency from the combo (a well form's Wells_DateFill).
        If FrequencyString = "Monthly" Then
            ' Each frequency name maps to a fixed combo index; any other text leaves the combo
            ' unchanged.
            cboCalcFrequency.SelectedIndex = 0
        ElseIf FrequencyString = "Semi-Annual" Then
            cboCalcFrequency.SelectedIndex = 1
        ElseIf FrequencyString = "Annual" Then
            cboCalcFrequency.SelectedIndex = 2
        End If

        'LOAD WELLS DATA
        If ProfileType = "Well" Then
            'OPERATING WELL PARAMETERS
            If WellNameString <> "" And WellQiString <> "" And WYearsString <> "" And WDecTypeString <> "" And WDeclineString <> "" And WnfactorString <> "" And WQaString <> "" Then
                ' Every well list is read at index i - 1 into 1-based arrays: with NoWell = 2,
                ' WellNameArr(0) and WellNameArr(1) become WellName(1) and WellName(2). A list
                ' with fewer than NoWell entries ends the load with an index error.
                For i = 1 To NoWell
                    WellName(i) = WellNameArr(i - 1)
                    ' Rates, years, declines, n factors and abandonment rates are parsed per well,
                    ' and a value that does not parse becomes 0.
                    Double.TryParse(WellQiArr(i - 1), AllNumberStyles, invC, monthly_WWellQi(i))
                    Double.TryParse(WYearsArr(i - 1), AllNumberStyles, invC, monthly_WYears(i))
                    monthly_WDecType(i) = WDecTypeArr(i - 1)
                    Double.TryParse(WDeclineArr(i - 1), AllNumberStyles, invC, monthly_WDecline(i))
                    Double.TryParse(WnfactorArr(i - 1), AllNumberStyles, invC, monthly_Wnfactor(i))
                    Double.TryParse(WQaArr(i - 1), AllNumberStyles, invC, monthly_WQa(i))
                Next
            End If

            'ASSET LIFE WELLS SCHEDULE ARRAY
            Dim schedDate(NoWellSched) As Date
            Dim schedDate1(NoWellSched) As Date
            If SchedEnableString <> "" And calcDateString <> "" And calcWellNameString <> "" And calcNoWellsString <> "" Then
                For i = 1 To NoWellSched
                    SchedEnable(i) = SchedEnableArr(i - 1)
                    Date.TryParseExact(calcDateArr(i - 1), "dd/MM/yyyy", InvariantCulture, DateTimeStyles.AssumeLocal, schedDate(i))
                    If schedDate(i) = DateValue("#12:00:00 AM#") Then Date.TryParseExact(calcDateArr(i - 1), "dd/MM/yyyy", CurrentCulture, DateTimeStyles.AssumeLocal, schedDate(i))
                    Date.TryParseExact(calcDateArr(i - 1), "dd MMM yyyy", CurrentCulture, DateTimeStyles.AssumeLocal, schedDate1(i))
                    ' If neither pattern matches for a row, calcDate(i) keeps its previous value
                    ' for that row.
                    If schedDate(i) <> DateValue("#12:00:00 AM#") Then calcDate(i) = schedDate(i)
                    If schedDate1(i) <> DateValue("#12:00:00 AM#") Then calcDate(i) = schedDate1(i)
                    calcWellName(i) = calcWellNameArr(i - 1)
                    ' calcNoWells is converted implicitly from the split text, so each entry must
                    ' be numeric.
                    calcNoWells(i) = calcNoWellsArr(i - 1)
                Next

                ' The per-well calculation runs only after all schedule rows are loaded, because
                ' it draws on the schedule arrays filled just above.
                For i = 1 To NoWell
                    Calculate_WellsOnFly(i)
                Next
                ' The handler is called directly because setting the picker earlier raises
                ' ValueChanged only when the value actually changes; a direct call makes its
                ' recalculation run with the schedule now in place.
                dtStart_ValueChanged(dtStart, New System.EventArgs())
            End If
            ' Both well grids are refilled for every Well profile, even when the well or schedule
            ' lists were missing and no arrays were updated.
            GridFill_Wells1()
            GridFill_Wells2()
        End If

        ' Setting Checked raises CheckedChanged only when the state changes, so the handler is
        ' also called directly to apply the shrinkage setting in every case.
        chkGasShrinkage.Checked = CalcGasShrinkage
        chkGasShrinkage_CheckedChanged(chkGasShrinkage, New System.EventArgs())

        'SET THE FIELD ASSOCIATED ACTIVATION
        If FieldType <> "Oil" Then
            If CalcAssocHydProd = True Then
                grpAssocHydProd.Enabled = True
                chkAssocProduction.Checked = True
            Else
                grpAssocHydProd.Enabled = False
                chkAssocProduction.Checked = False
            End If

            rdoGasProd1.Enabled = True
            rdoGasProd2.Enabled = False
            btnDepletionGOR.Enabled = False
            rdoGasProd1.Checked = True
            rdoGasProd2.Checked = False
        Else
            If CalcAssocHydProd = True Then
                grpAssocHydProd.Enabled = True
                chkAssocProduction.Checked = True
            Else
                grpAssocHydProd.Enabled = False
                chkAssocProduction.Checked = False
            End If
            ' For an oil field both options stay enabled, and only the exact text "Simple" selects
            ' the first one; any other value selects the second.
            If SRecoveryType = "Simple" Then
                rdoGasProd1.Checked = True
                rdoGasProd2.Checked = False
                rdoGasProd1.Enabled = True
                rdoGasProd2.Enabled = True
                rdoGasProd_Click(rdoGasProd1, New System.EventArgs())
            Else
                rdoGasProd1.Checked = False
                rdoGasProd2.Checked = True
                rdoGasProd1.Enabled = True
                rdoGasProd2.Enabled = True
                rdoGasProd_Click(rdoGasProd1, New System.EventArgs())
            End If
        End If

        ' The water-production group is enabled and its box ticked only when CalcAssocWatProd is
        ' true; the fw-versus-Np controls below are enabled either way.
        If CalcAssocWatProd = True Then
            grpAssocWatProd.Enabled = True
            chkAssocWaterProd.Checked = True
        Else
            grpAssocWatProd.Enabled = False
            chkAssocWaterProd.Checked = False
        End If
        lblFwNp.Enabled = True
        cboFwNp.Enabled = True
        udEarly.Enabled = True
        udLate.Enabled = True

        ' An empty type, including a file without the element, selects combo index 1; otherwise
        ' the combo text is set to the saved type name.
        If PredefinedfwType = "" Then
            cboFwNp.SelectedIndex = 1
        Else
            cboFwNp.Text = PredefinedfwType
        End If

        ' The handler is called in both branches so the water-injection controls follow the flag
        ' even when the box already had that state.
        If checkWI = True Then
            chkWInj.Checked = True
            chkWInj_CheckedChanged(chkWInj, New System.EventArgs())
        Else
            chkWInj.Checked = False
            chkWInj_CheckedChanged(chkWInj, New System.EventArgs())
        End If
        ' Voidage replacement enables the void-ratio, Bo and Bw inputs and disables the fixed-rate
        ' input; the other branch reverses all of these. Only the voidage branch sets the max-VR
        ' check box from the file.
        If checkVR = True Then
            rdoWatInj1.Checked = True
            rdoWatInj2.Checked = False
            lblWVoidRep.Enabled = True
            txtWVoidRep.Enabled = True
            lblBo.Enabled = True
            txtBo.Enabled = True
            lblBw.Enabled = True
            txtBw.Enabled = True
            lblWInjRate.Enabled = False
            txtWInjRate.Enabled = False
            chkWInjMaxVR.Checked = WInjMaxVR
        Else
            rdoWatInj1.Checked = False
            rdoWatInj2.Checked = True
            lblWVoidRep.Enabled = False
            txtWVoidRep.Enabled = False
            lblBo.Enabled = False
            txtBo.Enabled = False
            lblBw.Enabled = False
            txtBw.Enabled = False
            lblWInjRate.Enabled = True
            txtWInjRate.Enabled = True
        End If

        ' The gas-injection group follows checkGI through its Enabled property directly, with no
        ' handler call.
        If checkGI = True Then
            chkGInj.Checked = True
            grpGasInj.Enabled = True
        Else
            chkGInj.Checked = False
            grpGasInj.Enabled = False
        End If

        'LOAD FACILITIES CONSTRAINTS DATA
        If YearString <> "" And DowntimeString <> "" And OilSepString <> "" And TotLiqString <> "" And WatProdString <> "" And WatInjString <> "" And GasInjString <> "" And GasCompString <> "" Then
            If NoFacPoints > 0 Then
                For i = 1 To NoFacPoints
                    ' facYear takes the text through implicit conversion, while the rate columns
                    ' use TryParse, where unparsable text becomes 0.
                    facYear(i) = YearArr(i - 1)
                    Double.TryParse(DowntimeArr(i - 1), AllNumberStyles, invC, facDowntime(i))
                    Double.TryParse(OilSepArr(i - 1), AllNumberStyles, invC, facOilSep(i))
                    Double.TryParse(TotLiqArr(i - 1), AllNumberStyles, invC, facTotLiq(i))
                    Double.TryParse(WatProdArr(i - 1), AllNumberStyles, invC, facWatProd(i))
                    Double.TryParse(WatInjArr(i - 1), AllNumberStyles, invC, facWatInj(i))
                    Double.TryParse(GasInjArr(i - 1), AllNumberStyles, invC, facGasInj(i))
                    Double.TryParse(GasCompArr(i - 1), AllNumberStyles, invC, facGasComp(i))
                Next
                ' The grid is refilled only when facilities rows were actually copied.
                GridFill_FacConst()
            End If
        End If
#End Region

    End Sub
#End Region

 
End Class
