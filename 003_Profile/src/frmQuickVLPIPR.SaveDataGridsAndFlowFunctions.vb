' Saves the form's inputs to an XML file, moves well-geometry and rate/BHP grid rows into shared
' arrays and back, and supplies helper functions for the flow calculations. The grids' leave
' handlers call TabChange_VLP and TabChange_RateBHP to copy grid rows into the MD, TVD, ID, iRate
' and iBHP arrays and set NoNodePoints and RateBHP_Points. SaveData writes those arrays as
' comma-joined strings, so it writes whatever the grids held the last time they were left.
' MoveGrid_VLP and MoveGrid_RateBHP go the other way: they clear and relabel a grid through its
' Init routine, then write the arrays back row by row. The functions are curve fits clamped to
' fixed ranges, a mass-rate and temperature helper, and an iterative friction factor.
Imports System.IO
Imports Profile.Methods
Imports Profile.OilWaterCorrelations
Imports Profile.GasWaterCorrelations
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1FlexGrid.Classic
Imports alglib
Imports System.Math
Imports DevComponents.DotNetBar
Imports System.Drawing
Partial Public Class frmQuickVLPIPR
    Inherits System.Windows.Forms.Form
#Region "Sub Routines"
    ''' <summary>
    ''' Writes one XML document whose root element is VLPIPR_Data. As a side effect it reparses
    ''' every text box into its shared field, so those fields match what was saved.
    ''' </summary>
    Private Sub SaveData(ByVal file_name As String)
        ' The title is updated before anything is written, so it shows the new file name even if
        ' writing fails.
        Text = APP_NAME & " [" & FileStuff.FileTitle(file_name) & "]"
        Dim xml_tw As System.Xml.XmlTextWriter = Nothing

        ' Make an XmlTextWriter to create the file.
        xml_tw = New System.Xml.XmlTextWriter(file_name,
                                          System.Text.Encoding.UTF8)

        ' Use indenting for readability.
        xml_tw.Formatting = System.Xml.Formatting.Indented
        xml_tw.Indentation = 4

        Dim i, k As Integer
        Dim strIP, strTVD, strMD As String
        Dim Pressurestring, RateString As String

        ' The writer is created before this Try, so a failure to open the file reaches the caller
        ' uncaught. Only errors raised while writing are shown in a message box, and Finally
        ' closes the file in both cases.
        Try
            ' Write the root element.
            xml_tw.WriteStartElement("VLPIPR_Data")

            ' Each value is parsed from current-culture text and written in invariant culture, so
            ' the file always uses a period as the decimal mark. A text box that fails to parse
            ' stores 0 in both the field and the file.
            Double.TryParse(txtResP.Text, AllNumberStyles, curC, ResPi)
            xml_tw.WriteElementString("ResPi", ResPi.ToString(invC))
            Double.TryParse(txtResT.Text, AllNumberStyles, curC, ResTi)
            xml_tw.WriteElementString("ResTi", ResTi.ToString(invC))
            Double.TryParse(txtSepP.Text, AllNumberStyles, curC, SepP)
            xml_tw.WriteElementString("SepP", SepP.ToString(invC))
            Double.TryParse(txtSepT.Text, AllNumberStyles, curC, SepT)
            xml_tw.WriteElementString("SepT", SepT.ToString(invC))
            Double.TryParse(txtAPIGravity.Text, AllNumberStyles, curC, APIGravity)
            xml_tw.WriteElementString("APIGravity", APIGravity.ToString(invC))
            Double.TryParse(txtGOR.Text, AllNumberStyles, curC, GOR)
            xml_tw.WriteElementString("GOR", GOR.ToString(invC))
            Double.TryParse(txtGasGravity.Text, AllNumberStyles, curC, GasGravity)
            xml_tw.WriteElementString("GasGravity", GasGravity.ToString(invC))
            ' The correlation choices are saved as list positions, not names, so reordering a list
            ' changes what an old file means.
            xml_tw.WriteElementString("PbCorrelation", lstPbCorrelation.SelectedIndex)
            xml_tw.WriteElementString("BoCorrelation", lstBoCorrelation.SelectedIndex)
            xml_tw.WriteElementString("CoCorrelation", lstCoCorrelation.SelectedIndex)
            xml_tw.WriteElementString("UoCorrelation", lstUoCorrelation.SelectedIndex)
            Double.TryParse(txtN2.Text, AllNumberStyles, curC, N2)
            xml_tw.WriteElementString("N2", N2.ToString(invC))
            Double.TryParse(txtH2S.Text, AllNumberStyles, curC, H2S)
            xml_tw.WriteElementString("H2S", H2S.ToString(invC))
            Double.TryParse(txtCO2.Text, AllNumberStyles, curC, CO2)
            xml_tw.WriteElementString("CO2", CO2.ToString(invC))
            Double.TryParse(txtSalinity.Text, AllNumberStyles, curC, Salinity)
            xml_tw.WriteElementString("Salinity", Salinity.ToString(invC))

            Double.TryParse(txtWHP.Text, AllNumberStyles, curC, WHP)
            xml_tw.WriteElementString("WHP", WHP.ToString(invC))
            Double.TryParse(txtWatercut.Text, AllNumberStyles, curC, Watercut)
            xml_tw.WriteElementString("Watercut", Watercut.ToString(invC))
            Double.TryParse(txtProdGOR.Text, AllNumberStyles, curC, ProdGOR)
            xml_tw.WriteElementString("ProdGOR", ProdGOR.ToString(invC))
            ' Roughness comes straight from the up-down control's Value, so no text parse is
            ' involved.
            Roughness = udRoughness.Value
            xml_tw.WriteElementString("Roughness", Roughness.ToString(invC))
            Double.TryParse(txtGeoGrad.Text, AllNumberStyles, curC, GeoGrad)
            xml_tw.WriteElementString("GeoGrad", GeoGrad.ToString(invC))
            Double.TryParse(txtHeatTrans.Text, AllNumberStyles, curC, HeatTransC)
            xml_tw.WriteElementString("HeatTransC", HeatTransC.ToString(invC))
            Double.TryParse(txtMinRate.Text, AllNumberStyles, curC, MinRate)
            xml_tw.WriteElementString("MinRate", MinRate.ToString(invC))
            Double.TryParse(txtMaxRate.Text, AllNumberStyles, curC, MaxRate)
            xml_tw.WriteElementString("MaxRate", MaxRate.ToString(invC))

            ' The point-count list maps positions 0 to 4 onto 100, 75, 50, 25 and 10. Any other
            ' index leaves LiqPoints at its previous value.
            If lstPoints.SelectedIndex = 0 Then 'poINTS
                LiqPoints = 100
            ElseIf lstPoints.SelectedIndex = 1 Then
                LiqPoints = 75
            ElseIf lstPoints.SelectedIndex = 2 Then
                LiqPoints = 50
            ElseIf lstPoints.SelectedIndex = 3 Then
                LiqPoints = 25
            ElseIf lstPoints.SelectedIndex = 4 Then
                LiqPoints = 10
            End If
            xml_tw.WriteElementString("LiqPoints", LiqPoints.ToString(invC))

            ' With no well rows, NoNodePoints and the three strings are left out entirely, so a
            ' reader must cope with their absence.
            If NoNodePoints > 0 Then
                xml_tw.WriteElementString("NoNodePoints", NoNodePoints.ToString(invC))
                ' The arrays are 1-based, as filled by TabChange_VLP. For example, MD values 0,
                ' 5000 and 8000 are joined into "0,5000,8000", with no comma after the last one.
                For i = 1 To NoNodePoints
                    'MD
                    If i = 1 Then
                        strMD = MD(i).ToString(invC) & ","
                        strTVD = TVD(i).ToString(invC) & ","
                        strIP = ID(i).ToString(invC) & ","
                    ElseIf i > 1 And i < NoNodePoints Then
                        strMD &= MD(i).ToString(invC) & ","
                        strTVD &= TVD(i).ToString(invC) & ","
                        strIP &= ID(i).ToString(invC) & ","
                    ElseIf i = NoNodePoints Then
                        strMD &= MD(i).ToString(invC)
                        strTVD &= TVD(i).ToString(invC)
                        strIP &= ID(i).ToString(invC)
                    End If
                Next
                xml_tw.WriteElementString("MDString", strMD)
                'TVD
                xml_tw.WriteElementString("TVDString", strTVD)
                'ID
                xml_tw.WriteElementString("IDString", strIP)
            End If
            xml_tw.WriteElementString("PIMethod", lstPIMethod.SelectedIndex)
            Double.TryParse(txtIPRPres.Text, AllNumberStyles, curC, IPRPres)
            xml_tw.WriteElementString("PresIPR", IPRPres.ToString(invC))
            Double.TryParse(txtConstPI.Text, AllNumberStyles, curC, ConstPI)
            xml_tw.WriteElementString("ConstPI", ConstPI.ToString(invC))
            Double.TryParse(txtVQmax.Text, AllNumberStyles, curC, Qmax)
            xml_tw.WriteElementString("Qmax", Qmax.ToString(invC))
            Double.TryParse(txtFetC.Text, AllNumberStyles, curC, Fet_C)
            xml_tw.WriteElementString("Fet_C", Fet_C.ToString(invC))
            Double.TryParse(txtFetn.Text, AllNumberStyles, curC, Fet_n)
            xml_tw.WriteElementString("Fet_n", Fet_n.ToString(invC))
            ' IPRPoints is always written, even as 0, unlike NoNodePoints. The rate and pressure
            ' strings appear only when it is positive.
            xml_tw.WriteElementString("IPRPoints", RateBHP_Points.ToString())
            If RateBHP_Points > 0 Then
                ' Rates and pressures are joined the same way as the well arrays, index 1 first.
                For k = 1 To RateBHP_Points
                    'Rate
                    If k = 1 Then
                        RateString = iRate(k).ToString(invC) & ","
                        Pressurestring = iBHP(k).ToString(invC) & ","
                    ElseIf k > 1 And k < RateBHP_Points Then
                        RateString &= iRate(k).ToString(invC) & ","
                        Pressurestring &= iBHP(k).ToString(invC) & ","
                    ElseIf k = RateBHP_Points Then
                        RateString &= iRate(k).ToString(invC)
                        Pressurestring &= iBHP(k).ToString(invC)
                    End If
                Next
                xml_tw.WriteElementString("RateString", RateString)
                'Pressure
                xml_tw.WriteElementString("PressString", Pressurestring)
            End If
            ' Finish the document.
            xml_tw.WriteEndElement()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Close the file.
            xml_tw.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Clears the grid's contents and sets two-line column captions for the current unit system. An
    ''' AppUnits value other than Oilfield or Metric leaves the captions as they were.
    ''' </summary>
    Private Sub Init_WellsInput()
        Dim I As Integer
        With gridWellInput
            .Clear(ClearFlags.Content)
            '=================================
            .Rows(0).Height = 2 * .Rows.DefaultSize
            If AppUnits = "Oilfield" Then
                .Cols(0).Caption = "MD" + vbCrLf + "[feet]"
                .Cols(1).Caption = "TVD" + vbCrLf + "[feet]"
                .Cols(2).Caption = "ID" + vbCrLf + "[inches]"

            ElseIf AppUnits = "Metric" Then
                .Cols(0).Caption = "MD" + vbCrLf + "[m]"
                .Cols(1).Caption = "TVD" + vbCrLf + "[m]"
                .Cols(2).Caption = "ID" + vbCrLf + "[cm]"
            End If
            ' Headers are centred and data cells are right-aligned, so numbers line up.
            For I = 0 To .Cols.Count - 1
                .Cols(I).Width = -1
                .Cols(I).TextAlignFixed = TextAlignEnum.CenterCenter
                .Cols(I).TextAlign = TextAlignEnum.RightCenter
            Next
        End With
    End Sub
    ''' <summary>
    ''' Same layout as Init_WellsInput, for the two-column rate and flowing BHP grid.
    ''' </summary>
    Private Sub Init_RateBHP()
        Dim I As Integer
        With gridRateBHP
            .Clear(ClearFlags.Content)
            '=================================
            .Rows(0).Height = 2 * .Rows.DefaultSize
            If AppUnits = "Oilfield" Then
                .Cols(0).Caption = "Fluid Rate" + vbCrLf + " [bbls/d]"
                .Cols(1).Caption = "Flowing BHP" + vbCrLf + " [psi]"
            ElseIf AppUnits = "Metric" Then
                .Cols(0).Caption = "Fluid Rate" + vbCrLf + " [m³/d]"
                .Cols(1).Caption = "Flowing BHP" + vbCrLf + " [bar]"
            End If
            For I = 0 To .Cols.Count - 1
                .Cols(I).Width = -1
                .Cols(I).TextAlignFixed = TextAlignEnum.CenterCenter
                .Cols(I).TextAlign = TextAlignEnum.RightCenter
            Next
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds MD, TVD and ID from the grid, indexed by grid row, so row 1 fills element 1. The
    ''' arrays must hold at least as many elements as the grid's last row index.
    ''' </summary>
    Private Sub TabChange_VLP()
        Dim il As Integer
        NoNodePoints = 0
        For il = 1 To gridWellInput.Rows.Count - 1
            ' Empty cells convert to 0, while non-numeric text makes CDbl throw. The surface row
            ' (MD and TVD of 0) is read like the others; a row without a positive ID is skipped.
            ' NoNodePoints becomes the highest row index read, not a count of valid rows. Rows
            ' that fail the test are set to 0, so a cleared row keeps no earlier values.
            If CDbl(gridWellInput.Item(il, 0)) >= 0 And CDbl(gridWellInput.Item(il, 1)) >= 0 And CDbl(gridWellInput.Item(il, 2)) > 0 Then
                If NoNodePoints < il Then
                    NoNodePoints = il
                End If
                MD(il) = Val(gridWellInput.Item(il, 0))
                TVD(il) = Val(gridWellInput.Item(il, 1))
                ID(il) = Val(gridWellInput.Item(il, 2))
            Else
                MD(il) = 0 : TVD(il) = 0 : ID(il) = 0
            End If
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds iRate and iBHP from the grid by row index, as TabChange_VLP does for the well grid.
    ''' </summary>
    Private Sub TabChange_RateBHP()
        Dim il As Integer
        RateBHP_Points = 0
        For il = 1 To gridRateBHP.Rows.Count - 1
            ' Same rule as the well grid: RateBHP_Points is the last row with both values
            ' positive, and skipped rows are set to 0.
            If CDbl(gridRateBHP.Item(il, 0)) > 0 And CDbl(gridRateBHP.Item(il, 1)) > 0 Then
                If RateBHP_Points < il Then
                    RateBHP_Points = il
                End If
                iRate(il) = Val(gridRateBHP.Item(il, 0))
                iBHP(il) = Val(gridRateBHP.Item(il, 1))
            Else
                iRate(il) = 0 : iBHP(il) = 0
            End If
        Next
    End Sub
    ''' <summary>
    ''' The reverse of TabChange_VLP: rows keep their original positions, so reading a grid and
    ''' writing it back leaves its layout unchanged.
    ''' </summary>
    Private Sub MoveGrid_VLP()
        Dim I As Integer
        gridWellInput.Clear(ClearFlags.Content)
        Init_WellsInput()
        If NoNodePoints > 0 Then
            For I = 1 To NoNodePoints
                ' Rows below the top index that were skipped on read are written back as 0.
                gridWellInput.Item(I, 0) = MD(I)
                gridWellInput.Item(I, 1) = TVD(I)
                gridWellInput.Item(I, 2) = ID(I)
            Next
        End If
    End Sub
    ''' <summary>
    ''' The reverse of TabChange_RateBHP. It writes elements 1 through RateBHP_Points back into the
    ''' same grid rows.
    ''' </summary>
    Private Sub MoveGrid_RateBHP()
        Dim I As Integer
        gridRateBHP.Clear(ClearFlags.Content)
        Init_RateBHP()
        If RateBHP_Points > 0 Then
            For I = 1 To RateBHP_Points
                gridRateBHP.Item(I, 0) = iRate(I)
                gridRateBHP.Item(I, 1) = iBHP(I)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Each cell change, mouse exit or loss of focus rereads the whole grid, keeping the arrays and
    ''' NoNodePoints current before SaveData uses them.
    ''' </summary>
    Private Sub C1FlexGridWellInput_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridWellInput.LeaveCell, gridWellInput.MouseLeave, gridWellInput.Leave
        TabChange_VLP()
    End Sub
    ''' <summary>
    ''' Rereads the whole rate grid on the same three events, keeping iRate, iBHP and RateBHP_Points
    ''' in step with edits.
    ''' </summary>
    Private Sub gridRateBHP_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridRateBHP.LeaveCell, gridRateBHP.MouseLeave, gridRateBHP.Leave
        TabChange_RateBHP()
    End Sub
#End Region
#Region "Functions"
    'Function to return density correction for compresibility assuming Caribbean Crude for now
    Private Function Cpl(ByVal Watercut)
        ' Blends linearly by oil cut between 0.485 and 1, with Watercut taken as a fraction. A
        ' Watercut of 0.2 gives 0.8 × 0.485 + 0.2 × 1 = 0.588; a Watercut of 0 returns 0.485 and 1
        ' returns 1.
        Dim BSims As Double, BCrude As Double
        Dim OilCut As Double = 1 - Watercut
        BSims = 0.485
        BCrude = 1
        Return OilCut * BSims + (1 - OilCut) * BCrude
    End Function
    'Function to return total mass flow rate(M-lb/d)
    Private Function wt(ByVal qo, ByVal qw, ByVal qg, ByVal OilGravity, ByVal WaterGravity, ByVal GasGravity)
        ' Weighted liquid and gas terms are summed and divided by 24 × 3600. For example, qo =
        ' 1000, OilGravity = 0.85 and the other rates 0 give 350 × 850 / 86400 ≈ 3.44.
        Return (350 * (qo * OilGravity + qw * WaterGravity) + qg * GasGravity * 0.0764) / (24 * 3600)

    End Function

    ''' <summary>
    ''' rti is doubled into a diameter before entering a product of powers.
    ''' </summary>
    Private Function AFact(ByVal rti, ByVal wt, ByVal FluidDensity, ByVal APIGravity, ByVal GasGravity, ByVal Adjust)
        Dim Diameter As Double
        Diameter = rti * 2 'Value is in "INCHES" so no need to convert if METRIC was converted earlier.
        ' Adjust scales the result linearly. Every exponent is positive, so any zero input gives
        ' 0. A negative input raised to a fractional power gives NaN through the ^ operator.
        Return (0.0149 * (wt ^ 0.5253) * (FluidDensity ^ 2.9303) * ((Diameter) ^ 0.2904) * (APIGravity ^ 0.2608) * (GasGravity ^ 4.4146) * Adjust) / 1811.6
    End Function
    ''' <summary>
    ''' Returns the inlet temperature reduced by a gradient term over the segment length, scaled by
    ''' the cosine of the inclination in degrees.
    ''' </summary>
    Private Function Tflow(ByVal Tflin, ByVal MDSegment, ByVal Inclination, ByVal ACoeff, ByVal GeoGrad)

        Dim RadAng As Double
        RadAng = (Inclination * PI) / 180
        ' With MDSegment = 1000, ACoeff = 1000 and no inclination, the bracket is 1000 − 1000 × (1
        ' − e⁻¹) ≈ 367.9. With GeoGrad = 0.015 and Tflin = 200 this gives about 194.5. An ACoeff
        ' of 0 divides by zero here.
        Return Tflin - GeoGrad * (MDSegment - ACoeff * (1 - Exp(-MDSegment / ACoeff))) * Cos(Inclination * PI / 180)
    End Function
    Private Function fnCNL(ByVal NL As Double)
        Dim C01, C1, C2, C3, C4, C5, C6 As Double
        Dim LOG_NL As Double
        Dim y As Double

        C01 = -1.61976
        C1 = 1.71817
        C2 = 3.80699
        C3 = 4.80062
        C4 = 2.83744
        C5 = 0.781583
        C6 = 0.0816439

        ' Outside 0.002 to 0.4 the bounds are returned directly. Inside, a sixth-degree polynomial
        ' in log10(NL) is evaluated and raised back as a power of ten.
        If NL < 0.002 Then
            y = 0.0019
        ElseIf NL > 0.4 Then
            y = 0.0115
        Else
            LOG_NL = Log10(NL)
            LOG_NL = C01 + C1 * LOG_NL + C2 * (LOG_NL ^ 2) + C3 * (LOG_NL ^ 3) + C4 * (LOG_NL ^ 4) + C5 * (LOG_NL ^ 5) + C6 * (LOG_NL ^ 6)
            y = 10 ^ (LOG_NL)
        End If
        ' The polynomial can overshoot inside the fitted range, so the result is clamped again to
        ' 0.0019 to 0.0115.
        If y < 0.0019 Then y = 0.0019
        If y > 0.0115 Then y = 0.0115

        Return y ' you are passing out the value here
    End Function
    Private Function fnHL(ByVal A As Double)
        Dim C01, C1, C2, C3, C4, C5, C6 As Double
        Dim LOG_A As Double
        Dim y As Double


        C01 = 30.6276
        C1 = 55.3801
        C2 = 41.5344
        C3 = 15.9345
        C4 = 3.29416
        C5 = 0.349847
        C6 = 0.0149951

        ' The same shape as fnCNL, except the polynomial in log10(A) is the result itself, not a
        ' power of ten. Inputs below 0.000002 or above 0.01 return the bounds 0.04 and 1.
        If A < 0.000002 Then
            y = 0.04
        ElseIf A > 0.01 Then
            y = 1
        Else
            LOG_A = Log10(A)
            LOG_A = C01 + C1 * LOG_A + C2 * (LOG_A ^ 2) + C3 * (LOG_A ^ 3) + C4 * (LOG_A ^ 4) + C5 * (LOG_A ^ 5) + C6 * (LOG_A ^ 6)
            y = LOG_A
        End If
        ' The final clamp keeps polynomial overshoot inside 0.04 to 1.
        If y < 0.04 Then y = 0.04
        If y > 1 Then y = 1

        Return y ' you are passing out the value here
    End Function
    Private Function fnPSI(ByVal x As Double)
        Dim C1, C2, C3, C4, C5, C6 As Double
        Dim y As Double


        C1 = 1.50205
        C2 = -103.905
        C3 = 6731.55
        C4 = -154664
        C5 = 1550040
        C6 = -5723820

        ' This fit is a fifth-degree polynomial in x itself, with no logarithm. Values outside
        ' 0.01 to 0.09 return the bounds 1 and 1.83.
        If x < 0.01 Then
            y = 1
        ElseIf x > 0.09 Then
            y = 1.83
        Else
            y = C1 + C2 * x + C3 * (x ^ 2) + C4 * (x ^ 3) + C5 * (x ^ 4) + C6 * (x ^ 5)
        End If
        ' The large alternating coefficients can push the polynomial past its bounds, so the
        ' result is clamped to 1 to 1.83.
        If y < 1 Then y = 1
        If y > 1.83 Then y = 1.83
        Return y ' you are passing out the value here
    End Function
    Private Function FricFact(ByVal RE As Double, ByVal ED As Double)
        Dim LOOPCOUNT As Integer
        Dim A As Double
        Dim B


        ' Below a Reynolds number of 2000 the laminar value is used. For example, RE = 1000 gives
        ' 0.064. An RE of 0 makes this a division by zero.
        If RE < 2000 Then
            ' laminar flow R-32 formula
            B = 64 / RE
        Else
            ' An explicit formula gives the starting estimate for the turbulent iteration; ED
            ' enters as a ratio alongside RE.
            A = 1 / ((1.14 - 2 * Log10(ED + 21.25 / RE ^ 0.9)) ^ 2)

            ' Each pass substitutes the previous estimate into the implicit formula. The loop
            ' stops once two successive values differ by at most 0.0001; otherwise it returns the
            ' twentieth value.
            For LOOPCOUNT = 1 To 20

                B = 1 / ((1.74 - 2 * Log10((2 * ED) + 18.7 / (RE * Sqrt(A)))) ^ 2)

                If Abs(B - A) <= 0.0001 Then
                    Exit For

                End If
                A = B
            Next
        End If
        ' B is declared without a type, so the result comes back as an Object holding a Double.
        Return B ' you are passing out the value here
    End Function
#End Region
End Class
