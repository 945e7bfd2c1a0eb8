' Fits an exponential, harmonic or hyperbolic decline to the user's selected time-rate points,
' plots the fitted curve, predicts total recovery and the end date from the fit, and handles new,
' open and save for the form's data files. Best_Fit measures time from the first selected point
' and picks a model code from the decline radio buttons and the anchor box. It then calls Compute
' and writes the solution into the Qi, decline and exponent text boxes. btnPredict reads those
' text boxes back, not the solution array, so it uses whatever the last fit displayed or the user
' typed. Method and SelectNumberPoints are the state shared between them, and FileNew sets
' SelectNumberPoints to zero, which stops the refit handlers and the prediction until points are
' selected again.
Imports System.IO
Imports alglib

Partial Public Class frmActual
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used as the window title after FileNew.
    ''' </summary>
    Private APP_NAME As String
    ''' <summary>
    ''' Set to the chosen path on open and save, and cleared by FileNew.
    ''' </summary>
    Private ActualPFileName As String
    ''' <summary>
    ''' Path passed to LoadData or SaveData; FileNew leaves it unchanged.
    ''' </summary>
    Private m_FileName As String
    'History Match Variables
    Private HistTime() As Double

    'Decline Variables
    ''' <summary>
    ''' SelectTime and SelectRate are read from index 1 to SelectNumberPoints; element 1 is the fit
    ''' start and anchor rate.
    ''' </summary>
    Private DeltaTime() As Double

    'Best_Fit
    Private TimeFit() As Double
    ''' <summary>
    ''' TimeFit, TimeRate and DateFit each get 101 entries when the fit is charted; FileNew sets
    ''' them to Nothing.
    ''' </summary>
    Private TimeRate() As Double
    Private DateFit() As Date

    ''' <summary>
    ''' RecFactor and Abandonfw are zeroed by FileNew.
    ''' </summary>
    Private RecFactor As Double
    Private Abandonfw As Double

    ''' <summary>
    ''' Zero-based copies of the selected elapsed times and rates, rebuilt on every Best_Fit.
    ''' </summary>
    Private x() As Double
    Private y() As Double
    ''' <summary>
    ''' First and last selected point only, the ends of the fitted interval.
    ''' </summary>
    Private xRange() As Double
    Private yRange() As Double

    Private Sub Best_Fit()
        'Perform a Best Fit on the User defined Decline Data using Least Squares Approach
        Dim i As Integer

        ' Every later step treats element 1 as the fit start, so DeltaTime, the anchored rate and
        ' the chart all depend on the order SortSelection leaves.
        SortSelection(SelectNumberPoints, SelectTime, SelectRate)

        'Select Type of Decline
        ReDim DeltaTime(SelectNumberPoints)
        ' Elapsed days from the first selected time, so DeltaTime(1) is 0; times 40000, 40030 and
        ' 40090 give 0, 30 and 90.
        For i = 1 To SelectNumberPoints
            DeltaTime(i) = SelectTime(i) - SelectTime(1)
        Next

        'Best Fit Parameters
        ReDim y(SelectNumberPoints - 1)
        ' x and y shift the 1-based selection down one index, so x(0) is 0 and
        ' x(SelectNumberPoints - 1) is the full span.
        ReDim x(SelectNumberPoints - 1)
        ' Same values as x and y, with 20% spare capacity; for 10 points the capacity is
        ' CInt(12.0) = 12.
        dataX = New ArrayList(CInt(SelectNumberPoints * 1.2))
        dataY = New ArrayList(CInt(SelectNumberPoints * 1.2))
        For i = 0 To SelectNumberPoints - 1
            x(i) = DeltaTime(i + 1)
            y(i) = SelectRate(i + 1)

            dataX.Add(DeltaTime(i + 1))
            dataY.Add(SelectRate(i + 1))
        Next
        ReDim xRange(1)
        ReDim yRange(1)
        xRange(0) = x(0)
        xRange(1) = x(SelectNumberPoints - 1)
        yRange(0) = y(0)
        yRange(1) = y(SelectNumberPoints - 1)

        'Exponential Decline
        If rdoDecline1.Checked Then
            Method = "Exponential"
            ' Anchored fits fix Qi at the first selected rate, so solution(0) is the decline; free
            ' fits solve Qi too, so solution(0) is Qi and solution(1) the decline.
            If chkAnchor.Checked Then
                ' model encodes type and anchoring together: 0/1 exponential, 2/3 harmonic, 4/5
                ' hyperbolic, even when anchored and odd when free.
                model = 0
                FixQi = True
                FixQiRate = SelectRate(1)
                Compute(FixQiRate, 0.0001, 0.0001)
                Me.txtDeclQi.Text = Format(FixQiRate, "0.0000")
                Me.txtDeclA.Text = Format(solution(0), "0.000000")
                ' Exponential and harmonic declines show an exponent of zero.
                Me.txtDecln.Text = Format(0, "0.000000")

                ' The decline is per day because times are OLE Automation day numbers; 0.001/day
                ' shows as 0.365/year.
                Me.ToolTip1.SetToolTip(Me.txtDeclA, _
                Format(solution(0), "0.000000") & "/day or " & _
                Format(solution(0) * 365.0#, "0.000000") & "/year")
            Else
                model = 1
                FixQi = False
                ' With FixQi False, the Qi shown comes from solution(0), not from the rate passed
                ' to Compute.
                Compute(SelectRate(1), 0.0001, 0.0001)
                Me.txtDeclQi.Text = Format(solution(0), "0.0000")
                Me.txtDeclA.Text = Format(solution(1), "0.000000")
                Me.txtDecln.Text = Format(0, "0.000000")

                Me.ToolTip1.SetToolTip(Me.txtDeclA, _
                Format(solution(1), "0.000000") & "/day or " & _
                Format(solution(1) * 365.0#, "0.000000") & "/year")
            End If
            'Harmonic Decline
        ElseIf rdoDecline2.Checked Then
            Method = "Harmonic"
            If chkAnchor.Checked Then
                model = 2
                FixQi = True
                FixQiRate = SelectRate(1)
                Compute(FixQiRate, 0.0001, 0.0001)
                Me.txtDeclQi.Text = Format(FixQiRate, "0.0000")
                Me.txtDeclA.Text = Format(solution(0), "0.000000")
                Me.txtDecln.Text = Format(0, "0.000000")

                Me.ToolTip1.SetToolTip(Me.txtDeclA, _
                Format(solution(0), "0.000000") & "/day or " & _
                Format(solution(0) * 365.0#, "0.000000") & "/year")
            Else
                model = 3
                FixQi = False
                Compute(SelectRate(1), 0.0001, 0.0001)
                Me.txtDeclQi.Text = Format(solution(0), "0.0000")
                Me.txtDeclA.Text = Format(solution(1), "0.000000")
                Me.txtDecln.Text = Format(0, "0.000000")

                Me.ToolTip1.SetToolTip(Me.txtDeclA, _
                Format(solution(1), "0.000000") & "/day or " & _
                Format(solution(1) * 365.0#, "0.000000") & "/year")
            End If
            'Hyperbolic Decline
        ElseIf rdoDecline3.Checked Then
            Method = "Hyperbolic"
            If chkAnchor.Checked Then
                model = 4
                FixQi = True
                FixQiRate = SelectRate(1)
                Compute(FixQiRate, 0.0001, 0.0001)
                Me.txtDeclQi.Text = Format(FixQiRate, "0.0000")
                Me.txtDeclA.Text = Format(solution(0), "0.000000")
                ' The hyperbolic exponent follows the decline in solution: index 1 when anchored,
                ' index 2 when free.
                Me.txtDecln.Text = Format(solution(1), "0.000000")

                Me.ToolTip1.SetToolTip(Me.txtDeclA, _
                Format(solution(0), "0.000000") & "/day or " & _
                Format(solution(0) * 365.0#, "0.000000") & "/year")
            Else
                model = 5
                FixQi = False
                Compute(SelectRate(1), 0.0001, 0.0001)
                Me.txtDeclQi.Text = Format(solution(0), "0.0000")
                Me.txtDeclA.Text = Format(solution(1), "0.000000")
                Me.txtDecln.Text = Format(solution(2), "0.000000")

                Me.ToolTip1.SetToolTip(Me.txtDeclA, _
                Format(solution(1), "0.000000") & "/day or " & _
                Format(solution(1) * 365.0#, "0.000000") & "/year")
            End If
        End If

        If Me.chkChart.Checked Then
            With Me.chartMain
                ' Any earlier fit series is removed before a new one is added, so refits never
                ' stack curves.
                Dim nSeries As Integer = .Series.IndexOf("Decline Fit")
                If nSeries > -1 Then
                    .Series.RemoveAt(.Series.IndexOf("Decline Fit"))
                End If
                .Series.Add("Decline Fit")
                .Series("Decline Fit").IsVisibleInLegend = False
                .Series("Decline Fit").ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Decline Fit").MarkerStyle = DataVisualization.Charting.MarkerStyle.None
                .Series("Decline Fit").BorderWidth = 2
                .Series("Decline Fit").MarkerSize = MarkerSize

                If actFieldType = "Oil" Then
                    .Series("Decline Fit").Color = GasColor
                Else
                    .Series("Decline Fit").Color = OilColor
                End If
                .Series("Decline Fit").ShadowOffset = 1

                ' Arrays run 0 to 100; entry 0 stores the start but is not plotted, and entries 1
                ' to 100 span the selection.
                Dim nPoints As Integer = 100

                ReDim TimeFit(nPoints)
                ReDim TimeRate(nPoints)
                ReDim DateFit(nPoints)

                TimeFit(0) = SelectTime(1)
                DateFit(0) = DateTime.FromOADate(TimeFit(0))
                ' Qi, decline and exponent are read back from the text boxes, so the curve uses
                ' their rounded four- and six-decimal values.
                TimeRate(0) = Val(Me.txtDeclQi.Text)

                For i = 1 To nPoints
                    ' With 100 points, i = 1 gives the first selected time, the fit start that
                    ' btnPredict also takes from SelectTime(1).
                    TimeFit(i) = TimeFit(0) + (DeltaTime(SelectNumberPoints) * (i - 1) / (nPoints - 1))

                    ' Elapsed time goes from 0 to the selection span in 99 equal steps; a 90-day
                    ' span gives steps of about 0.909 days.
                    If Method = "Exponential" Then
                        ' Exponential q = Qi·exp(−D·t); with D 0.001/day and t 90, q is about
                        ' 0.914·Qi.
                        TimeRate(i) = TimeRate(0) * Math.Exp(-Val(Me.txtDeclA.Text) * (TimeFit(i) - TimeFit(0)))
                    ElseIf Method = "Harmonic" Then
                        ' Harmonic q = Qi/(1 + D·t); with D 0.001 and t 90, q = Qi/1.09, about
                        ' 0.917·Qi.
                        TimeRate(i) = TimeRate(0) / (1 + (Val(Me.txtDeclA.Text) * (TimeFit(i) - TimeFit(0))))
                    ElseIf Method = "Hyperbolic" Then
                        ' Hyperbolic q = Qi·(1 + n·D·t)^(−1/n); with n 0.5, D 0.001 and t 90,
                        ' 1.045^−2 gives about 0.916·Qi.
                        TimeRate(i) = TimeRate(0) * (1 + (Val(Me.txtDecln.Text) * Val(Me.txtDeclA.Text) * _
                        (TimeFit(i) - TimeFit(0)))) ^ (-1 / Val(Me.txtDecln.Text))
                    End If

                    DateFit(i) = DateTime.FromOADate(TimeFit(i))
                    ' Points are added against dates converted from the day numbers.
                    .Series("Decline Fit").Points.AddXY(DateFit(i), TimeRate(i))
                Next
            End With
        End If
    End Sub

    Private Sub rdoDecline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDecline1.CheckedChanged, rdoDecline2.CheckedChanged, rdoDecline3.CheckedChanged
        ' A fit needs at least two selected points; with fewer, the text boxes keep their previous
        ' values.
        If SelectNumberPoints > 1 Then
            Best_Fit()
        End If
    End Sub

    Private Sub chkAnchor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAnchor.CheckedChanged
        ' Toggling the anchor refits with the current decline type.
        If SelectNumberPoints > 1 Then
            Best_Fit()
        End If
    End Sub

    Private Sub btnPredict_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPredict.Click
        Dim k As Integer
        Dim qt As Double
        Dim qb As Double
        Dim t As Double
        Dim Numerator As Double
        Dim VolQi As Double
        Dim Deltat As Double

        ' HistTime holds the history months as day numbers, 1-based like HistMonth, so they
        ' compare directly with SelectTime.
        ReDim HistTime(NoHistoryPoints)
        Dim x As Double
        ' x, VolQi, Deltat and Numerator take Qi, the decline, the exponent and the end rate from
        ' txtDeclQa.
        x = Val(Me.txtDeclQi.Text)
        VolQi = Val(Me.txtDeclA.Text)
        Deltat = Val(Me.txtDecln.Text)
        Numerator = Val(Me.txtDeclQa.Text)

        Dim i As Integer
        For i = 1 To NoHistoryPoints
            HistTime(i) = HistMonth(i).ToOADate
        Next

        ' The fit starts at the first selected time, whether or not the fit was charted. A new
        ' file or a selection of fewer than two points has no fit to predict from.
        If SelectNumberPoints < 2 Then Exit Sub
        ' k is then used as the lower bracket of the fit start, with HistTime(k + 1) also read, so
        ' k has to lie between 1 and NoHistoryPoints − 1.
        LOCATQ(HistTime, NoHistoryPoints, SelectTime(1), k)

        If actFieldType = "Oil" Then
            ' Cumulative volume at the fit start by linear interpolation: history times 40000 and
            ' 40030, cumulatives 1,000,000 and 1,300,000 and a start of 40015 give 1,150,000.
            ' Field types other than Oil use gas.
            qt = HistCumOilVolume(k) + ((SelectTime(1) - HistTime(k)) / (HistTime(k + 1) - HistTime(k)) * (HistCumOilVolume(k + 1) - HistCumOilVolume(k))) 'Pro-rata
        Else
            qt = HistCumGasVolume(k) + ((SelectTime(1) - HistTime(k)) / (HistTime(k + 1) - HistTime(k)) * (HistCumGasVolume(k + 1) - HistCumGasVolume(k))) 'Pro-rata
        End If

        ' qb is the volume from the fit start until the rate falls to Numerator, and t is the time
        ' taken. Both come from the closed forms of the chosen decline, with Method being whatever
        ' Best_Fit last set.
        If Method = "Hyperbolic" Then
            ' With Qi 1000, end rate 100, D 0.001 and n 0.5: qb = 2,000,000·(1 − 0.316), about
            ' 1,367,544, and t = ((3.162 − 1)/0.5)/0.001, about 4325 days.
            qb = x / ((1 - Deltat) * VolQi) * (1 - (Numerator / x) ^ (1 - Deltat))
            t = (((x / Numerator) ^ Deltat - 1) / Deltat) / VolQi
        ElseIf Method = "Exponential" Then
            ' With Qi 1000, end rate 100 and D 0.001/day: qb = 900/0.001 = 900,000 and t =
            ' ln(0.1)/−0.001, about 2303 days.
            qb = (1 / VolQi) * (x - Numerator)
            t = (Math.Log(Numerator / x)) / (-VolQi)
        ElseIf Method = "Harmonic" Then
            ' With Qi 1000, end rate 100 and D 0.001: qb = 1,000,000·ln 10, about 2,302,585, and t
            ' = 9/0.001 = 9000 days.
            qb = (x / VolQi) * Math.Log(x / Numerator)
            t = ((x / Numerator) - 1) / VolQi
        End If

        ' History to the fit start plus the decline volume, in millions: 1,150,000 + 900,000 shows
        ' as 2.05. If Method matches no branch, qb stays 0 and only qt is shown.
        txtNpa.Text = Format((qt + qb) / 1000000.0, "0.00")
        ' A time of zero or less, as when the end rate is at or above Qi, leaves the previous date
        ' in txtTa.
        If t > 0 Then
            txtTa.Text = Format(DateAdd(DateInterval.Day, t, DateTime.FromOADate(SelectTime(1))), "dd-MMM-yyyy")
        End If
    End Sub

    ''' <summary>
    ''' Only the Oilfield and Metric unit names with the Oil or Gas/Gas Condensate field types
    ''' change the labels; any other combination leaves them as they were.
    ''' </summary>
    Public Sub ActualUnits(ByVal ProfileUnits As String)
        If ProfileUnits = "Oilfield" Then
            If actFieldType = "Oil" Then
                lblRecovery.Text = "Recoverable Oil [mmstb]"
                lblInPlace.Text = "STOOIP [mmstb]"
            ElseIf actFieldType = "Gas/Gas Condensate" Then
                lblRecovery.Text = "Recoverable Gas [bcf]"
                lblInPlace.Text = "GIIP [bcf]"
            End If
        ElseIf ProfileUnits = "Metric" Then
            If actFieldType = "Oil" Then
                lblRecovery.Text = "Recoverable Oil [Msm³]"
                lblInPlace.Text = "STOOIP [Msm³]"
            ElseIf actFieldType = "Gas/Gas Condensate" Then
                lblRecovery.Text = "Recoverable Gas [Gsm³]"
                lblInPlace.Text = "GIIP [Gsm³]"
            End If
        End If
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        FileNew()
    End Sub

    Private Sub FileNew()
        ' Only ActualPFileName is cleared here; the open dialog keeps its file name, so btnSave
        ' still proposes the last opened path.
        ActualPFileName = ""
        InPlace = 0.0#
        UltRecovery = 0.0#
        RecFactor = 0.0#
        Abandonfw = 0.0#
        udEarly.Value = 0D
        udLate.Value = 0D

        ' History and calculated arrays become Nothing with their counts zeroed, so code that
        ' indexes them relies on those counts.
        NoHistoryPoints = 0
        HistTime = Nothing
        HistMonth = Nothing
        HistProdDays = Nothing
        HistOilVolume = Nothing
        HistWaterVolume = Nothing
        HistGasVolume = Nothing
        HistWatercut = Nothing
        HistGOR = Nothing
        HistCGR = Nothing
        HistCumOilVolume = Nothing
        HistCumWaterVolume = Nothing
        HistCumGasVolume = Nothing
        HistCDOilRate = Nothing
        HistCDWaterRate = Nothing
        HistCDGasRate = Nothing
        HistCDLiquidRate = Nothing
        HistPDOilRate = Nothing
        HistPDWaterRate = Nothing
        HistPDGasRate = Nothing
        HistPDLiquidRate = Nothing

        CalcPoints = 0
        nCalcPoints = 0

        CalcDates = Nothing
        nCalcDates = Nothing
        CalcCount = Nothing
        nCalcProdDays = Nothing
        nCalcOilVolume = Nothing
        nCalcWaterVolume = Nothing
        nCalcGasVolume = Nothing

        CalcProdDays = Nothing
        CalcOilVolume = Nothing
        CalcWaterVolume = Nothing
        CalcGasVolume = Nothing

        CalcWatercut = Nothing
        CalcGOR = Nothing
        CalcCGR = Nothing

        CalcCumOilVolume = Nothing
        CalcCumWaterVolume = Nothing
        CalcCumGasVolume = Nothing
        CalcCumLiquidVolume = Nothing

        CalcCDOilRate = Nothing
        CalcCDWaterRate = Nothing
        CalcCDGasRate = Nothing
        CalcCDLiquidRate = Nothing

        CalcPDOilRate = Nothing
        CalcPDWaterRate = Nothing
        CalcPDGasRate = Nothing
        CalcPDLiquidRate = Nothing

        CalcOfftakeRate = Nothing
        CalcCumOfftake = Nothing

        TimeFit = Nothing
        TimeRate = Nothing
        DateFit = Nothing

        Init_GridInput()

        C1FlexCalculate.Visible = False
        chartMain.Visible = False
        ' With zero selected points, the decline handlers skip Best_Fit and btnPredict exits
        ' before reading SelectTime(1).
        SelectNumberPoints = 0

        Me.Text = APP_NAME

        ' Controls lists only direct children, so text boxes nested in other containers on these
        ' panels keep their text.
        For Each Contr As Object In TabControlPanel1.Controls
            If TypeOf Contr Is System.Windows.Forms.TextBox Then
                Dim TB As System.Windows.Forms.TextBox
                TB = CType(Contr, System.Windows.Forms.TextBox)
                TB.Text = ""
            End If
        Next Contr

        For Each Contr As Object In TabControlPanel4.Controls
            If TypeOf Contr Is System.Windows.Forms.TextBox Then
                Dim TB As System.Windows.Forms.TextBox
                TB = CType(Contr, System.Windows.Forms.TextBox)
                TB.Text = ""
            End If
        Next Contr

        For Each Contr As Object In TabControlPanel5.Controls
            If TypeOf Contr Is System.Windows.Forms.TextBox Then
                Dim TB As System.Windows.Forms.TextBox
                TB = CType(Contr, System.Windows.Forms.TextBox)
                TB.Text = ""
            End If
        Next Contr
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        With Me.odlgTextFile
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "PRD"
            .DereferenceLinks = True
            .Filter = "Analyse Actual Profile Data (*.prd)|*.prd"
            .Multiselect = False
            .RestoreDirectory = True
            .ShowHelp = True
            .ShowReadOnly = False
            .Title = "Select a file to open"
            .ValidateNames = True
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor

                ' FileNew runs before LoadData so no data from the previous file stays alongside
                ' the loaded file.
                FileNew()

                ActualPFileName = .FileName
                m_FileName = .FileName

                Call LoadData(m_FileName)

                Me.Cursor = Cursors.Default
            End If
        End With
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        With sdlgTextFile
            .Title = "Save Analyse Actual Profile File As ..."
            .AddExtension = True
            .CheckPathExists = True
            .CreatePrompt = False
            .OverwritePrompt = True
            .ValidateNames = True

            .DefaultExt = "PRD"
            .Filter = "Analyse Actual Profile Data (*.prd)|*.prd"
            ' The proposed name is the open dialog's file name, the last file opened, not the last
            ' one saved.
            .FileName = odlgTextFile.FileName

            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ActualPFileName = .FileName
                m_FileName = .FileName
                Call SaveData(m_FileName)
            End If

            ' The title is left as "Save As ..." after every use, whether or not the user
            ' confirmed.
            .Title = "Save As ..."
        End With
    End Sub

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' TabControlPanel1, 4 and 5 are the panels whose direct text boxes FileNew clears.
    ''' </summary>
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnScreen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPredict As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnImportProfile As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCalculate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControl2 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabInput As DevComponents.DotNetBar.TabItem
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
#End Region

    Private Predefinedfw As Boolean

    ''' <summary>
    ''' Filled by Best_Fit with the same values as x and y.
    ''' </summary>
    Private dataX As ArrayList
    Private dataY As ArrayList

    ''' <summary>
    ''' Model code 0 to 5 that Best_Fit sets before each Compute call.
    ''' </summary>
    Private model As Integer
    ''' <summary>
    ''' Read by Best_Fit after Compute; which index holds Qi, the decline or the exponent depends on
    ''' model.
    ''' </summary>
    Private solution() As Double

End Class
