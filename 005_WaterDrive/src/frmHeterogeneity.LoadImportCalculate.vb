Imports System.IO

Partial Friend Class frmHeterogeneity

    ' Load: the recent-files list, the units, the charts and an empty input grid.
    Private Sub frmHeterogeneity_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_MruList = New MruList("WaterDrive Heterogeneity Coefficients", btnRecentFile, 10)
        AppUnits = My.Settings.AppUnits
        ' Any saved AppUnits other than "Metric" selects the first (oilfield) entry.
        cboAppUnits.SelectedIndex = If(AppUnits = "Metric", 1, 0)
        InitChartInputXYScales()
        ' The permeability axis starts linear; the axis buttons toggle from the one checked.
        btnYAxisLinear.Checked = True
        FileNew()
        ' This event is paired with DocumentCountDecrease in FormClosed, so a listener can count
        ' open documents by adding on load and subtracting on close.
        RaiseEvent DocumentCountIncrease(Me, EventArgs.Empty)
    End Sub

    Private Sub frmHeterogeneity_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RaiseEvent DocumentCountDecrease(Me, EventArgs.Empty)
    End Sub

    ' The input grid: depth, thickness, porosity and permeability, one sample a row from row 1.
    Private Sub Init_GridImport()
        With gridImport
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            ' The header row is twice the default height to fit the two-line captions built with
            ' vbCrLf below.
            .Rows(0).Height = 2 * .Rows.DefaultSize
            ' Unit captions are fixed when the grid is initialised, so a change of AppUnits shows
            ' only after Init_GridImport runs again.
            Dim LengthUnit As String = If(AppUnits = "Metric", "m", "ft")
            .Cols(0).Caption = "Depth" & vbCrLf & "(" & LengthUnit & ")"
            .Cols(1).Caption = "Thickness" & vbCrLf & "(" & LengthUnit & ")"
            .Cols(2).Caption = "Porosity" & vbCrLf & "(fraction)"
            .Cols(3).Caption = "Permeability" & vbCrLf & "(mD)"
            For c As Integer = 0 To .Cols.Count - 1
                .Cols(c).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next
        End With
    End Sub

    Private Sub Grid_Import(ByVal n As Integer)
        Init_GridImport()
        For I As Integer = 1 To n
            gridImport(I, 0) = Depth(I)
            gridImport(I, 1) = Thickness(I)
            gridImport(I, 2) = Porosity(I)
            gridImport(I, 3) = Permeability(I)
        Next
    End Sub

    ' Copies the edited grid back into the arrays; a row counts when it holds a permeability.
    Private Sub TabChange_gridImport()
        ' The read stops at the first row whose permeability does not parse. If row 3 is blank and
        ' row 4 is filled, NoPoints ends at 2.
        NoPoints = 0
        For I As Integer = 1 To gridImport.Rows.Count - 1
            Dim k As Double
            ' These cells are parsed with _Shared.curC, while ImportCSV parses with _Shared.invC,
            ' so typed values and file values can follow different number formats.
            If Not Double.TryParse(CStr(gridImport(I, 3)), _Shared.styles, _Shared.curC, k) Then Exit For
            NoPoints = I
            ' A failed TryParse sets its output to 0, so an unreadable depth or porosity becomes
            ' 0. An unreadable thickness is set to 1 instead.
            Double.TryParse(CStr(gridImport(I, 0)), _Shared.styles, _Shared.curC, Depth(I))
            If Not Double.TryParse(CStr(gridImport(I, 1)), _Shared.styles, _Shared.curC, Thickness(I)) Then Thickness(I) = 1
            Double.TryParse(CStr(gridImport(I, 2)), _Shared.styles, _Shared.curC, Porosity(I))
            Permeability(I) = k
        Next
    End Sub

    ' Import CSV: depth, thickness, porosity, permeability a line; lines that do not parse are
    ' skipped (a header, for example).
    Private Sub btnImport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImport.Click
        With odlgTextFile
            .CheckFileExists = True
            .Filter = "CSV (Comma delimited) files (*.csv)|*.csv|Text files (*.txt)|*.txt|All files|*.*"
            .FileName = ""
            .Title = "Select a depth, thickness, porosity, permeability file to import"
            If .ShowDialog() <> DialogResult.OK Then Exit Sub
            ImportCSV(.FileName)
        End With
    End Sub

    Friend Sub ImportCSV(ByVal file_name As String)
        Dim n As Integer = 0
        Try
            ' Each line is split on commas, and fields after the fourth are ignored.
            For Each line As String In File.ReadAllLines(file_name)
                Dim f() As String = line.Split(","c)
                If f.Length < 4 Then Continue For
                Dim v(3) As Double
                Dim ok As Boolean = True
                For j As Integer = 0 To 3
                    ok = ok AndAlso Double.TryParse(f(j).Trim(), _Shared.styles, _Shared.invC, v(j))
                Next
                ' Keeping n below Depth.Length - 1 keeps index n inside the arrays. Valid lines
                ' past that point are dropped without notice.
                If Not ok OrElse n >= Depth.Length - 1 Then Continue For
                n += 1
                Depth(n) = v(0) : Thickness(n) = v(1) : Porosity(n) = v(2) : Permeability(n) = v(3)
            Next
        Catch ex As Exception
            ' An exception part way through leaves the earlier rows already written into the
            ' arrays, while NoPoints keeps its old value.
            MessageBox.Show(ex.Message, APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        NoPoints = n
        Grid_Import(NoPoints)
        Calculate(NoPoints)
        btnPDF.Enabled = NoPoints > 0
        btnExcel.Enabled = NoPoints > 0
    End Sub

    ''' <summary>
    ''' Statistics of porosity and permeability, the Lorenz coefficient (samples sorted by falling
    ''' k/φ, cumulative kh against cumulative φh) and the Dykstra-Parsons permeability variation
    ''' (samples sorted by falling k against the percent of thickness with a larger k; V = (k50 -
    ''' k84.1) / k50), shown in the tables, the boxes and the three charts.
    ''' </summary>
    Private Sub Calculate(ByVal n As Integer)
        ' Index 1 to n is the sample range throughout, so n must equal the number of filled
        ' entries.
        If n < 2 Then
            MessageBox.Show("Please import or type at least two samples", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' The grid is refilled so it matches the arrays even when Calculate is called without an
        ' import.
        Grid_Import(n)
        ' Statistics (the shared routines read indices 1 to n).
        AVESTD(Porosity, n, AvgPoro, StdPoro)
        AVESTD(Permeability, n, AvgPerm, StdPerm)
        Median_new(Porosity, n, MedPoro)
        Median_new(Permeability, n, MedPerm)
        GeometricMean(Porosity, n, GeoPoro)
        GeometricMean(Permeability, n, GeoPerm)
        HarmonicMean(Porosity, n, HarPoro)
        HarmonicMean(Permeability, n, HarPerm)
        MaxPoro = Double.MinValue : MinPoro = Double.MaxValue : MaxPerm = Double.MinValue : MinPerm = Double.MaxValue
        ReDim sLogPerm(n)
        For I As Integer = 1 To n
            MaxPoro = Math.Max(MaxPoro, Porosity(I)) : MinPoro = Math.Min(MinPoro, Porosity(I))
            MaxPerm = Math.Max(MaxPerm, Permeability(I)) : MinPerm = Math.Min(MinPerm, Permeability(I))
            ' A zero permeability gives negative infinity, and a negative one gives NaN. Either
            ' carries into StdLogPerm and the second V estimate.
            sLogPerm(I) = Math.Log(Permeability(I))
        Next
        AVESTD(sLogPerm, n, AvgLogPerm, StdLogPerm)

        ' Lorenz.
        Dim order() As Integer = Enumerable.Range(1, n).OrderByDescending(Function(i) Permeability(i) / Math.Max(Porosity(i), 1.0E-12)).ToArray()
        ' Index 0 of each array stays 0, so the running sums and the trapezoid sum start from the
        ' origin.
        ReDim Permh(n) : ReDim Poroh(n) : ReDim PermhSum(n) : ReDim PorohSum(n) : ReDim nPermhSum(n) : ReDim nPorohSum(n)
        For j As Integer = 1 To n
            Dim i As Integer = order(j - 1)
            Permh(j) = Permeability(i) * Thickness(i)
            Poroh(j) = Porosity(i) * Thickness(i)
            PermhSum(j) = PermhSum(j - 1) + Permh(j)
            PorohSum(j) = PorohSum(j - 1) + Poroh(j)
        Next
        Dim area As Double = 0
        For j As Integer = 1 To n
            ' Dividing by the totals makes both curves end at 1, so the curve runs from (0,0) to
            ' (1,1).
            nPermhSum(j) = PermhSum(j) / PermhSum(n)
            nPorohSum(j) = PorohSum(j) / PorohSum(n)
            ' This is the trapezoid rule. Take two samples with h = 1 and φ = 0.1, and k of 90 and
            ' 10. Then nPermh is 0.9 and 1.0 and nPoroh is 0.5 and 1.0. The area is 0.225 + 0.475
            ' = 0.7, so the Lorenz coefficient is (0.7 - 0.5) / 0.5 = 0.4.
            area += (nPermhSum(j) + nPermhSum(j - 1)) / 2 * (nPorohSum(j) - nPorohSum(j - 1))
        Next
        ' Equal k/φ for every sample gives a straight line with area 0.5, so the coefficient is 0.
        LorenzNo = (area - 0.5) / 0.5
        ReDim LorenzN(n) : ReDim LorenzD(n)
        ' The copies include index 0, so the plotted curve starts at the origin.
        Array.Copy(nPorohSum, LorenzN, n + 1)
        Array.Copy(nPermhSum, LorenzD, n + 1)

        ' Dykstra-Parsons.
        Dim korder() As Integer = Enumerable.Range(1, n).OrderByDescending(Function(i) Permeability(i)).ToArray()
        ReDim sDepth(n) : ReDim sThickness(n) : ReDim sPorosity(n) : ReDim sPermeability(n) : ReDim nValue(n) : ReDim gPermeability(n)
        Dim totalH As Double = 0
        For I As Integer = 1 To n
            totalH += Thickness(I)
        Next
        Dim cum As Double = 0
        For j As Integer = 1 To n
            Dim i As Integer = korder(j - 1)
            sDepth(j) = Depth(i) : sThickness(j) = Thickness(i) : sPorosity(j) = Porosity(i) : sPermeability(j) = Permeability(i)
            ' Each sample is placed at the middle of its own thickness. Four 1 ft samples land at
            ' 12.5, 37.5, 62.5 and 87.5 percent. Because cum only grows, nValue ascends, as
            ' InterpolateAt requires.
            nValue(j) = 100 * (cum + Thickness(i) / 2) / totalH
            ' Interpolating the natural log of k makes k vary geometrically between points.
            gPermeability(j) = Math.Log(Permeability(i))
            cum += Thickness(i)
        Next
        ' Take k of 100, 50, 20 and 10 at the four percentages above. The 50 percent point lies
        ' halfway between 50 and 20, which gives about 31.6. The 84.1 percent point lies 0.864 of
        ' the way from 20 to 10, which gives about 11.0. V is then about 0.652.
        P50Perm = Math.Exp(InterpolateAt(nValue, gPermeability, n, 50))
        P841Perm = Math.Exp(InterpolateAt(nValue, gPermeability, n, 84.1))
        ' These are base-10 logs, unlike the natural logs used for the interpolation.
        LP50Perm = Math.Log10(P50Perm)
        LP841Perm = Math.Log10(P841Perm)

        txtLorenz.Text = Format(LorenzNo, "N4")
        txtDykstra.Text = Format((P50Perm - P841Perm) / P50Perm, "N4")
        ' This second V comes from the standard deviation of ln k, as 1 - exp(-σ). It agrees with
        ' the percentile form when ln k is normally distributed.
        txtDykstra2.Text = Format(1 - Math.Exp(-StdLogPerm), "N4")

        With gridStats
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            ' The 18 rows match the 18 entries of the table below: a header and 17 statistics.
            .Rows.Count = 18
            Dim rows(,) As Object = {{"Statistic", "Value"}, {"Number of points", n},
                {"Porosity average", AvgPoro}, {"Porosity st.dev", StdPoro}, {"Porosity median", MedPoro},
                {"Porosity geometric mean", GeoPoro}, {"Porosity harmonic mean", HarPoro}, {"Porosity maximum", MaxPoro}, {"Porosity minimum", MinPoro},
                {"Permeability average", AvgPerm}, {"Permeability st.dev", StdPerm}, {"Permeability median", MedPerm},
                {"Permeability geometric mean", GeoPerm}, {"Permeability harmonic mean", HarPerm}, {"Permeability maximum", MaxPerm}, {"Permeability minimum", MinPerm},
                {"Lorenz coefficient", LorenzNo}, {"Dykstra-Parsons V (P50, P84.1)", (P50Perm - P841Perm) / P50Perm}}
            For r As Integer = 0 To rows.GetUpperBound(0)
                .Item(r, 0) = rows(r, 0)
                ' Row 0 holds header text. Every other value is formatted N4, including the point
                ' count.
                .Item(r, 1) = If(r = 0, rows(r, 1), Format(CDbl(rows(r, 1)), "N4"))
            Next
            .AutoSizeCols()
            .Visible = True
        End With

        ' The chart routines read the arrays filled above, so they must run after the calculation.
        chartInput_AddXY(n)
        ChartLorenz_AddXY(n)
        chartDykstra_AddXY(n)
        btnPDF.Enabled = True
        btnExcel.Enabled = True
    End Sub

    ' Linear interpolation of y at x in the points 1 to n, with x ascending; held at the ends.
    Private Shared Function InterpolateAt(ByVal x() As Double, ByVal y() As Double, ByVal n As Integer, ByVal at As Double) As Double
        ' Values outside the first and last x are held at the end values. In the 4-sample example,
        ' asking for 5 percent returns y(1).
        If at <= x(1) Then Return y(1)
        If at >= x(n) Then Return y(n)
        For j As Integer = 1 To n - 1
            If at <= x(j + 1) Then Return y(j) + (at - x(j)) / (x(j + 1) - x(j)) * (y(j + 1) - y(j))
        Next
        Return y(n)
    End Function

End Class
