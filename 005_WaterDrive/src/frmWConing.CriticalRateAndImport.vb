' Computes the critical oil rate for water coning by one of five correlations, shows breakthrough
' time ratios, times and water cuts in a results grid, and imports time and water-cut pairs from a
' text file. AppUnits is state shared by the whole form: the units combo box sets it and saves it,
' and qocritical reads it to choose between lengths as given and lengths divided by feettometre,
' and to scale its result at the end. For Method 3 with unequal permeabilities, qocritical
' evaluates the five qcD curves and interpolates between them through _Shared.LOCATQ. The import
' fills ActTime and ActWatercut, then redraws the chart and the grid.
Option Explicit On

Imports System.IO

Partial Friend Class frmWConing
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Dialog set up and shown by btnImportCSV_Click for each import.
    ''' </summary>
    Private WithEvents odlgTextFile As System.Windows.Forms.OpenFileDialog

    ' PRIVATE PROPERTIES
    ''' <summary>
    ''' Fills rows 1–40 from index 1 of each array, so every array needs at least 41 elements. Row 0
    ''' is doubled in height to fit the two-line captions.
    ''' </summary>
    Private Sub GridFill()
        With C1FlexGridResults
            ' Clearing with ClearFlags.All removes earlier cell contents before the captions are
            ' set again.
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "t/t(bt)"
            .Cols(1).Caption = "Sobocinski and Cornelius" & vbCrLf & "Time (days)"
            .Cols(2).Caption = "Bournazel and Jeanson" & vbCrLf & "Time (days)"
            .Cols(3).Caption = "Kuo and DesBrisay" & vbCrLf & "fw (fraction)"
            Dim x As Integer
            For x = 1 To 40
                ' "N4" gives four decimals and "N1" one, so 12.345 appears as "12.3" in a time
                ' column.
                C1FlexGridResults(x, 0) = Format(timeRatio(x), "N4")
                C1FlexGridResults(x, 1) = Format(timeSOBO(x), "N1")
                C1FlexGridResults(x, 2) = Format(timeBOR(x), "N1")
                C1FlexGridResults(x, 3) = Format(fwcalc(x), "N4")
            Next

            Dim c As Integer
            ' Only the fixed header cells are centred; data cells keep their default alignment.
            For c = 0 To .Cols.Count - 1
                .Cols(c).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next
            .AutoSizeCols(15)
        End With

    End Sub
    ''' <summary>
    ''' Parameters and the result are untyped, and Method picks the correlation from 1 to 5. Each
    ''' branch computes in oilfield units, and the metric conversion is applied once at the end.
    ''' </summary>
    Private Function qocritical(ByVal OilDens, ByVal WatDens, ByVal OilFVF, ByVal OilVisc, ByVal RadialPerm, _
                                ByVal VerticalPerm, ByVal EPkro, ByVal PerfThick, ByVal OilZoneThick, _
                                ByVal Wellradius, ByVal Drainradius, ByVal Method)
        Dim WCfac As Double
        Dim OilZoneRat As Double
        Dim Densityterm As Double
        Dim WP As Double
        Dim ConingRaddblprime As Double
        Dim QocSob As Double
        Dim QocBand As Double
        Dim QocKuo As Double
        Dim QocBork As Double
        Dim LegendreOilZoneThick As Double
        Dim LegendrePerfThick As Double
        Dim LegendreDrainradius As Double
        Dim WDSqrt As Double
        Dim WchenA As Double
        Dim WchenB As Double
        Dim WchenC As Double
        Dim WchenD As Double
        Dim WL_kn As Double
        Dim WB_kn As Double
        Dim LogWD As Double
        Dim rD(0 To 5) As Double
        Dim WD(0 To 5) As Double
        Dim WDVal As Double
        Dim kn As Integer
        Dim LogWDVal As Double
        Dim WlVal As Double
        Dim WlVal5 As Double
        Dim W5term1 As Double
        Dim W5term2 As Double
        Dim W5term3 As Double
        Dim Walpha As Double
        Dim Wbeta As Double
        Dim WalphaL_kn As Double
        Dim WalphaB As Double

        ' Dimensionless radius, for example 1000/100 * Sqrt(0.04) = 2 when the drainage radius is
        ' 1000, the oil zone is 100 and kv/kh is 0.04.
        WCfac = (Drainradius / OilZoneThick) * Math.Sqrt(VerticalPerm / RadialPerm)
        ' Fraction of the oil zone that is perforated, for example 20/100 = 0.2.
        OilZoneRat = PerfThick / OilZoneThick
        Densityterm = (WatDens * 62.428) - (OilDens * 62.428)

        ' Only the Legendre copies are converted, because WCfac, OilZoneRat and the radius ratios
        ' inside logarithms are unit-free.
        If AppUnits = "Oilfield" Then
            LegendreOilZoneThick = OilZoneThick
            LegendrePerfThick = PerfThick
            LegendreDrainradius = Drainradius
        Else
            LegendreOilZoneThick = OilZoneThick / feettometre
            LegendrePerfThick = PerfThick / feettometre
            LegendreDrainradius = Drainradius / feettometre
        End If

        If Method = 1 Then 'Merovoy and Chierici Method
            qocritical = 0.0000246 * (Densityterm / (Math.Log(Drainradius / Wellradius))) * (RadialPerm * EPkro) / _
                (OilFVF * OilVisc) * (LegendreOilZoneThick ^ 2 - LegendrePerfThick ^ 2)
        ElseIf Method = 2 Then     'Wheatley's method
            WL_kn = 0.993 + 0.00119 / (0.769 - OilZoneRat)
            WB_kn = 1 / (0.302 - (0.053 * OilZoneRat) - (0.336 * OilZoneRat ^ 2))
            WP = 1.459 * Math.Exp(0.803 * OilZoneRat ^ 2 * Math.Log(5.664 * OilZoneRat ^ 2.85 + 9))
            ' With WCfac = 1, Math.Log gives 0, so ConingRaddblprime reduces to WL_kn / WB_kn.
            ConingRaddblprime = WL_kn / (WB_kn + WP * Math.Log(WCfac))
            ' Uses the raw density difference rather than Densityterm, with its own constant.
            qocritical = 0.003073 * LegendreOilZoneThick ^ 2 * (WatDens - OilDens) * RadialPerm * EPkro * ConingRaddblprime / _
                (OilFVF * OilVisc)
        ElseIf Method = 3 Then     'Bournazel and Jeanson' Method
            ' Exact equality chooses the isotropic closed form, which takes the natural log of the
            ' drainage radius in feet.
            If RadialPerm = VerticalPerm Then
                qocritical = 0.00009240436148586214 * RadialPerm * Densityterm / (OilFVF * OilVisc) * (1 - _
                    (LegendrePerfThick / LegendreOilZoneThick) ^ 2) ^ 1.325 * LegendreOilZoneThick ^ 2.238 * _
                    Math.Log(LegendreDrainradius) ^ -1.99
            Else
                WDSqrt = (Drainradius / OilZoneThick) * Math.Sqrt(VerticalPerm / RadialPerm)
                ' The clamp keeps LogWDVal between about -0.301 and 1.699.
                If WDSqrt < 0.5 Then WDSqrt = 0.5 'limit the range we can use with these charts to physically-realistic range.
                If WDSqrt > 50 Then WDSqrt = 50
                LogWDVal = Math.Log10(WDSqrt)

                'Define arrays for qcD and log rD values
                WD(1) = 0.048
                ' Index 0 is unused, and WD holds the perforation fractions at which the five
                ' curves apply.
                WD(2) = 0.238
                WD(3) = 0.476
                WD(4) = 0.714
                WD(5) = 0.905
                ' All five curves are evaluated at the same log value, giving one ordinate per
                ' perforation fraction.
                rD(1) = qcD_1(LogWDVal)
                rD(2) = qcD_2(LogWDVal)
                rD(3) = qcD_3(LogWDVal)
                rD(4) = qcD_4(LogWDVal)
                rD(5) = qcD_5(LogWDVal)
                WDVal = PerfThick / OilZoneThick
                'locate closest data points on table:
                Call _Shared.LOCATQ(WD, 5, WDVal, kn)
                ' Outside the table the end curve is used as is, with no extrapolation.
                If kn = 5 Then
                    WlVal = rD(5)
                ElseIf kn = 0 Then
                    WlVal = rD(1)
                Else
                    ' Linear interpolation, for example WDVal = 0.357 with kn = 2 gives
                    ' (0.357-0.238)/(0.476-0.238) = 0.5, halfway between rD(2) and rD(3).
                    WlVal = rD(kn) + (WDVal - WD(kn)) / (WD(kn + 1) - WD(kn)) * (rD(kn + 1) - rD(kn))
                End If

                qocritical = 0.000024589811211724423 * (LegendreOilZoneThick ^ 2 * Densityterm * RadialPerm / _
                                                        (OilFVF * OilVisc)) * WlVal
            End If
        ElseIf Method = 4 Then     'Kuo and DesBrisay Method
            WCfac = (Drainradius / OilZoneThick) * Math.Sqrt(VerticalPerm / RadialPerm)
            ' For WCfac = 2 this gives 0.7311 + 0.9715 = 1.7026.
            WalphaL_kn = 0.7311 + 1.943 / WCfac

            qocritical = 0.00000783 * (RadialPerm * (LegendreOilZoneThick - LegendrePerfThick) ^ 2 / _
                    (OilFVF * OilVisc)) * Densityterm * WalphaL_kn
        ElseIf Method = 5 Then 'Borkowski Method
            ' The final power term uses the unconverted OilZoneThick/Drainradius, which is a ratio
            ' and so the same in either unit system.
            qocritical = 0.00000783 * (Densityterm * RadialPerm * EPkro * (LegendreOilZoneThick ^ 2 - LegendrePerfThick ^ 2) / _
                    (OilFVF * OilVisc)) * (0.432 + 3.142 / Math.Log(Drainradius / Wellradius)) * (OilZoneThick / Drainradius) ^ 0.14
        End If

        If AppUnits = "Oilfield" Then
            qocritical = qocritical
        Else
            ' Metric results are the oilfield-unit rate scaled by a fixed factor. The Oilfield
            ' branch leaves the value unchanged.
            qocritical = qocritical * 0.1589873040000001529501109027D
        End If

    End Function
    ''' <summary>
    ''' Fifth-degree polynomial in the log value, returned as a power of ten, so the result is
    ''' always positive. At 0 it gives 10^-0.159, about 0.693.
    ''' </summary>
    Public Function qcD_1(ByVal log_rDVal) As Double
        Dim c0 As Double = -0.15905383
        Dim c1 As Double = -1.02887067
        Dim c2 As Double = 0.971775446
        Dim c3 As Double = -0.57747951
        Dim c4 As Double = 0.163975429
        Dim c5 As Double = -0.01542896
        qcD_1 = 10 ^ (c0 + c1 * log_rDVal + c2 * log_rDVal ^ 2 + c3 * log_rDVal ^ 3 + c4 * log_rDVal ^ 4 + c5 * log_rDVal ^ 5)
    End Function
    ''' <summary>
    ''' Same form as qcD_1 with its own coefficients, for the second perforation fraction.
    ''' </summary>
    Public Function qcD_2(ByVal log_rDVal) As Double
        Dim c0 As Double = -0.21864994
        Dim c1 As Double = -0.90962863
        Dim c2 As Double = 1.032983027
        Dim c3 As Double = -1.02668436
        Dim c4 As Double = 0.568954542
        Dim c5 As Double = -0.12226667
        qcD_2 = 10 ^ (c0 + c1 * log_rDVal + c2 * log_rDVal ^ 2 + c3 * log_rDVal ^ 3 + c4 * log_rDVal ^ 4 + c5 * log_rDVal ^ 5)
    End Function
    ''' <summary>
    ''' Same fifth-degree form, for the third perforation fraction.
    ''' </summary>
    Public Function qcD_3(ByVal log_rDVal) As Double
        Dim c0 As Double = -0.35808336
        Dim c1 As Double = -0.7732613
        Dim c2 As Double = 0.672692971
        Dim c3 As Double = -0.53880125
        Dim c4 As Double = 0.257565476
        Dim c5 As Double = -0.04981359
        qcD_3 = 10 ^ (c0 + c1 * log_rDVal + c2 * log_rDVal ^ 2 + c3 * log_rDVal ^ 3 + c4 * log_rDVal ^ 4 + c5 * log_rDVal ^ 5)
    End Function
    ''' <summary>
    ''' Fourth-degree polynomial, since this curve has no c5 term.
    ''' </summary>
    Public Function qcD_4(ByVal log_rDVal) As Double
        Dim c0 As Double = -0.68806558
        Dim c1 As Double = -0.59217579
        Dim c2 As Double = 0.320957778
        Dim c3 As Double = -0.1332434
        Dim c4 As Double = 0.024253136
        qcD_4 = 10 ^ (c0 + c1 * log_rDVal + c2 * log_rDVal ^ 2 + c3 * log_rDVal ^ 3 + c4 * log_rDVal ^ 4)
    End Function
    ''' <summary>
    ''' Fourth-degree polynomial for the largest perforation fraction.
    ''' </summary>
    Public Function qcD_5(ByVal log_rDVal) As Double
        Dim c0 As Double = -1.30557897
        Dim c1 As Double = -0.3932852
        Dim c2 As Double = 0.012115409
        Dim c3 As Double = 0.141090853
        Dim c4 As Double = -0.05060297
        qcD_5 = 10 ^ (c0 + c1 * log_rDVal + c2 * log_rDVal ^ 2 + c3 * log_rDVal ^ 3 + c4 * log_rDVal ^ 4)
    End Function
#Region "Control event handlers"
    ''' <summary>
    ''' Reads one line per row starting at index 1. The first field goes to ActTime and the second
    ''' to ActWatercut.
    ''' </summary>
    Private Sub btnImportCSV_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImportCSV.Click
        'conversion function for csv to flex-grid

        Dim sr As StreamReader
        Dim stringtoread As String
        Dim arrTime() As Object
        Dim x As Integer = 1
        Try
            With odlgTextFile
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = "csv"
                .DereferenceLinks = True
                .Filter = "CSV (Comma delimited) files (*.csv)|*.csv|Text files (*.txt)|*.txt|All files|*.*"
                .Multiselect = False
                .RestoreDirectory = True
                .ShowHelp = False
                .ShowReadOnly = False
                .FileName = ""
                .Title = "Select an ASCII datafile to import"
                .ValidateNames = True

                If .ShowDialog = DialogResult.OK Then
                    ' Reset only after a file is chosen, so cancelling keeps the previous point
                    ' count.
                    Me.NoNpPoints = 0

                    ' Open the text file for processing and create a StreamReader:
                    sr = New StreamReader(.OpenFile)
                    'Start reading at the beginning of the file
                    sr.BaseStream.Seek(0, System.IO.SeekOrigin.Begin)
                    ' x advances on every line, including lines with blank fields, so array rows
                    ' match the file's line order.
                    x = 1

                    ' Read until the file has ended:
                    Do While sr.Peek > -1

                        ' Get the next line of the file:
                        stringtoread = sr.ReadLine()
                        arrTime = _Shared.Split_String(stringtoread, " ") 'Use specially nested split function to 
                        'recognize blank array entries
                        If CStr(arrTime(0)) <> "" Then Me.ActTime(x) = Double.Parse(arrTime(0))
                        If CStr(arrTime(1)) <> "" Then Me.ActWatercut(x) = Double.Parse(arrTime(1))
                        ' NoNpPoints ends as the index of the last line that had both fields, even
                        ' if earlier lines were partial.
                        If CStr(arrTime(0)) <> "" And CStr(arrTime(1)) <> "" Then Me.NoNpPoints = x
                        x = x + 1
                    Loop
                End If
            End With
            ' Runs whether or not a file was chosen, so the chart and grid are also redrawn after
            ' a cancel.
            Call chartMain_AddXY()
            Call MoveGrid_TimeFw()
        Catch ex As Exception
            ' A parse error stops the import, and values read up to that point stay in the arrays.
            MessageBox.Show(ex.Message, Text)
        Finally
            ' sr is still Nothing when the dialog was cancelled.
            If Not sr Is Nothing Then
                sr.Close()
            End If
        End Try
    End Sub
    Private Sub cboAppUnits_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboAppUnits.SelectedIndexChanged
        ' The AppUnits comparison stops ConingUnits from running again when the selection already
        ' matches. The choice is saved to My.Settings.
        If cboAppUnits.SelectedIndex = 0 And AppUnits <> "Oilfield" Then
            AppUnits = "Oilfield"
            My.Settings.AppUnits = AppUnits
            Call ConingUnits(AppUnits)
        ElseIf cboAppUnits.SelectedIndex = 1 And AppUnits <> "Metric" Then
            AppUnits = "Metric"
            My.Settings.AppUnits = AppUnits
            Call ConingUnits(AppUnits)
        End If
    End Sub
#End Region

End Class
