' Prepares the PVT form and switches between its gas, oil and water views. On load it colours the
' result boxes from a user setting and fills every unit drop-down with the oilfield unit at index
' 0 and the metric unit at index 1. It then selects one set of units and result labels from the
' shared profile-unit setting, and shows any stored gas composition and results held at index 1 of
' the shared arrays. Next it builds the four correlation tables (Rs and Pb share one list) and
' shows the gas panel. The Init routines keep column 0's check state across the clear they
' perform, the panel buttons keep one panel and one Calculate flag active, and leaving any
' composition box re-sums the moles.
Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.Win.C1FlexGrid
Imports DevComponents.DotNetBar2

Partial Public Class frmPVT
    Inherits Form

#Region "Load"

    Private Sub frmPVT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' One colour read from the user settings is applied to every computed-result label and
        ' statistics box, so changing that setting recolours them all together on the next load.
        Dim BoxColor As Color = My.Settings.ResultBoxColor
        lblPsPr.BackColor = BoxColor
        lblPsTr.BackColor = BoxColor
        lblZfactor.BackColor = BoxColor
        lblExpfactor.BackColor = BoxColor
        lblGasFVF.BackColor = BoxColor
        lblGasGravity.BackColor = BoxColor
        lblGasViscosity.BackColor = BoxColor
        lblGasCompressibilty.BackColor = BoxColor
        lblGasGradient.BackColor = BoxColor
        lblTotalMole.BackColor = BoxColor
        lblRemainder.BackColor = BoxColor

        txtAvgGOR.BackColor = BoxColor
        txtStdGOR.BackColor = BoxColor
        txtAvgPb.BackColor = BoxColor
        txtStdPb.BackColor = BoxColor
        txtAvgBo.BackColor = BoxColor
        txtStdBo.BackColor = BoxColor
        txtAvgUo.BackColor = BoxColor
        txtStdUo.BackColor = BoxColor
        txtAvgCo.BackColor = BoxColor
        txtStdCo.BackColor = BoxColor

        lblBw.BackColor = BoxColor
        lblUw.BackColor = BoxColor
        lblCw.BackColor = BoxColor
        lblGWR.BackColor = BoxColor
        lblRhow.BackColor = BoxColor

        ' Each unit list gets exactly two entries in a fixed order, oilfield first and metric
        ' second; the SelectedIndex values of 0 and 1 set below depend on this order.
        lstPressure.Items.Add("psi")
        lstPressure.Items.Add("bar")
        lstPressureW.Items.Add("psi")
        lstPressureW.Items.Add("bar")
        lstTemperature.Items.Add("deg. F")
        lstTemperature.Items.Add("deg. C")
        lstTemperatureW.Items.Add("deg. F")
        lstTemperatureW.Items.Add("deg. C")
        lstRsResT.Items.Add("deg. F")
        lstRsResT.Items.Add("deg. C")
        lstRsPb.Items.Add("psi")
        lstRsPb.Items.Add("bar")
        lstPbResT.Items.Add("deg. F")
        lstPbResT.Items.Add("deg. C")
        lstPbGOR.Items.Add("scf/stb")
        lstPbGOR.Items.Add("sm³/sm³")

        lstBoResP.Items.Add("psi")
        lstBoResP.Items.Add("bar")
        lstBoResT.Items.Add("deg. F")
        lstBoResT.Items.Add("deg. C")
        lstBoGOR.Items.Add("scf/stb")
        lstBoGOR.Items.Add("sm³/sm³")
        lstBoPb.Items.Add("psi")
        lstBoPb.Items.Add("bar")

        lstUoResP.Items.Add("psi")
        lstUoResP.Items.Add("bar")
        lstUoResT.Items.Add("deg. F")
        lstUoResT.Items.Add("deg. C")
        lstUoGOR.Items.Add("scf/stb")
        lstUoGOR.Items.Add("sm³/sm³")
        lstUoPb.Items.Add("psi")
        lstUoPb.Items.Add("bar")

        lstCoResP.Items.Add("psi")
        lstCoResP.Items.Add("bar")
        lstCoResT.Items.Add("deg. F")
        lstCoResT.Items.Add("deg. C")
        lstCoGOR.Items.Add("scf/stb")
        lstCoGOR.Items.Add("sm³/sm³")

        lstRsSepP.Items.Add("psi")
        lstRsSepP.Items.Add("bar")
        lstRsSepT.Items.Add("deg. F")
        lstRsSepT.Items.Add("deg. C")
        lstPbSepP.Items.Add("psi")
        lstPbSepP.Items.Add("bar")
        lstPbSepT.Items.Add("deg. F")
        lstPbSepT.Items.Add("deg. C")

        lstBoSepP.Items.Add("psi")
        lstBoSepP.Items.Add("bar")
        lstBoSepT.Items.Add("deg. F")
        lstBoSepT.Items.Add("deg. C")

        lstUoSepP.Items.Add("psi")
        lstUoSepP.Items.Add("bar")
        lstUoSepT.Items.Add("deg. F")
        lstUoSepT.Items.Add("deg. C")

        lstCoSepP.Items.Add("psi")
        lstCoSepP.Items.Add("bar")
        lstCoSepT.Items.Add("deg. F")
        lstCoSepT.Items.Add("deg. C")

        ' Only the exact string "Oilfield" selects index 0 and the oilfield labels; any other
        ' value, including an empty or unset one, falls through to the metric branch with index 1.
        If Shared_Variables.ProfileUnits = "Oilfield" Then
            lstPressure.SelectedIndex = 0
            lstTemperature.SelectedIndex = 0
            lstPressureW.SelectedIndex = 0
            lstTemperatureW.SelectedIndex = 0
            lstRsResT.SelectedIndex = 0
            lstRsPb.SelectedIndex = 0
            lstPbResT.SelectedIndex = 0
            lstPbGOR.SelectedIndex = 0
            lstBoResP.SelectedIndex = 0
            lstBoResT.SelectedIndex = 0
            lstBoGOR.SelectedIndex = 0
            lstBoPb.SelectedIndex = 0
            lstUoResP.SelectedIndex = 0
            lstUoResT.SelectedIndex = 0
            lstUoGOR.SelectedIndex = 0
            lstUoPb.SelectedIndex = 0
            lstCoResP.SelectedIndex = 0
            lstCoResT.SelectedIndex = 0
            lstCoGOR.SelectedIndex = 0

            lstRsSepP.SelectedIndex = 0
            lstRsSepT.SelectedIndex = 0
            lstPbSepP.SelectedIndex = 0
            lstPbSepT.SelectedIndex = 0
            lstBoSepP.SelectedIndex = 0
            lstBoSepT.SelectedIndex = 0
            lstUoSepP.SelectedIndex = 0
            lstUoSepT.SelectedIndex = 0
            lstCoSepP.SelectedIndex = 0
            lstCoSepT.SelectedIndex = 0

            ' These captions name the units of the gas and water results shown beside them, so
            ' they must match the unit system selected in the lists above.
            lblExpfactor0.Text = "Expansion Factor [scf/rcf]"
            lblGasFVF0.Text = "Gas FVF [rcf/scf]"
            lblGasCompressibilty0.Text = "Gas Compressibility [1/psi]"
            lblGasGradient0.Text = "Gas gradient [psi/ft]"
            lblBw0.Text = "Formation Volume Factor [rb/stb]"
            lblCw0.Text = "Compressibility [1/psi]"
            lblGWR0.Text = "Solution Gas Water Ratio [scf/stb]"
            lblRhow0.Text = "Water Density [lbs/ft³]"
        Else
            lstPressure.SelectedIndex = 1
            lstTemperature.SelectedIndex = 1
            lstPressureW.SelectedIndex = 1
            lstTemperatureW.SelectedIndex = 1
            lstRsResT.SelectedIndex = 1
            lstRsPb.SelectedIndex = 1
            lstPbResT.SelectedIndex = 1
            lstPbGOR.SelectedIndex = 1
            lstBoResP.SelectedIndex = 1
            lstBoResT.SelectedIndex = 1
            lstBoGOR.SelectedIndex = 1
            lstBoPb.SelectedIndex = 1
            lstUoResP.SelectedIndex = 1
            lstUoResT.SelectedIndex = 1
            lstUoGOR.SelectedIndex = 1
            lstUoPb.SelectedIndex = 1
            lstCoResP.SelectedIndex = 1
            lstCoResT.SelectedIndex = 1
            lstCoGOR.SelectedIndex = 1

            lstRsSepP.SelectedIndex = 1
            lstRsSepT.SelectedIndex = 1
            lstPbSepP.SelectedIndex = 1
            lstPbSepT.SelectedIndex = 1
            lstBoSepP.SelectedIndex = 1
            lstBoSepT.SelectedIndex = 1
            lstUoSepP.SelectedIndex = 1
            lstUoSepT.SelectedIndex = 1
            lstCoSepP.SelectedIndex = 1
            lstCoSepT.SelectedIndex = 1

            lblExpfactor0.Text = "Expansion Factor [sm³/rm³]"
            lblGasFVF0.Text = "Gas FVF [rm³/sm³]"
            lblGasCompressibilty0.Text = "Gas Compressibility [1/bar]"
            lblGasGradient0.Text = "Gas gradient [bar/m]"
            lblBw0.Text = "Formation Volume Factor [rm³/sm³]"
            lblCw0.Text = "Compressibility [1/bar]"
            lblGWR0.Text = "Solution Gas Water Ratio [sm³/sm³]"
            lblRhow0.Text = "Water Density [kg/m³]"
        End If

        ' Index 1 of each shared composition array holds the current values; a zero is treated as
        ' "not entered", so that box keeps its designer text. A genuine value of 0 is therefore
        ' never written back into the box.
        If COne(1) <> 0 Then
            txtC1.Text = COne(1)
        End If
        If C2(1) <> 0 Then
            txtC2.Text = C2(1)
        End If
        If C3(1) <> 0 Then
            txtC3.Text = C3(1)
        End If
        If C4(1) <> 0 Then
            txtC4.Text = C4(1)
        End If
        If iC4(1) <> 0 Then
            txtiC4.Text = iC4(1)
        End If
        If C5(1) <> 0 Then
            txtC5.Text = C5(1)
        End If
        If iC5(1) <> 0 Then
            txtiC5.Text = iC5(1)
        End If
        If C6(1) <> 0 Then
            txtC6.Text = C6(1)
        End If
        If C7(1) <> 0 Then
            txtC7.Text = C7(1)
        End If
        If N2(1) <> 0 Then
            txtN2.Text = N2(1)
        End If
        If H2S(1) <> 0 Then
            txtH2S.Text = H2S(1)
        End If
        If CO2(1) <> 0 Then
            txtCO2.Text = CO2(1)
        End If
        ' The stored temperature is copied as-is through an implicit number-to-text conversion,
        ' with no rounding, unlike the computed results below.
        If TempPVT(1) <> 0 Then
            txtTemperature.Text = TempPVT(1)
        End If
        ' Stored results are shown to six decimals, for example 0.87345612 appears as "0.873456";
        ' a zero result leaves the label untouched.
        If PsPr(1) <> 0 Then
            lblPsPr.Text = Format(PsPr(1), "0.000000")
        End If
        If PsTr(1) <> 0 Then
            lblPsTr.Text = Format(PsTr(1), "0.000000")
        End If
        If Zfact(1) <> 0 Then
            lblZfactor.Text = Format(Zfact(1), "0.000000")
        End If
        If GasExp(1) <> 0 Then
            lblExpfactor.Text = Format(GasExp(1), "0.000000")
        End If
        If GasGrav(1) <> 0 Then
            lblGasGravity.Text = Format(GasGrav(1), "0.000000")
        End If

        'correlation names, areas & dates
        PbString(1) = "Standing,California,1947"
        PbString(2) = "Lasater,Mid USA/Canada,1958"
        PbString(3) = "Vasquez-Beggs,Databank,1980"
        PbString(4) = "Glaso,North Sea,1980"
        PbString(5) = "Al-Marhoun,Middle East,1988"
        PbString(6) = "McCain,Databank,1991"
        PbString(7) = "Dokla-Osman,UAE,1992"
        PbString(8) = "Farshad,Colombia,1992"
        PbString(9) = "DeGhetto,Databank,1994"
        PbString(10) = "Almehaideb,UAE,1997"
        PbString(11) = "Hanafy-Macary,Egypt,1997"
        PbString(12) = "Petrosky,Gulf of Mexico,1998"
        PbString(13) = "Al-Shammasi,Databank,1999"
        PbString(14) = "Dindoruk-Christman,Gulf of Mexico,2001"
        ' Each entry is "Author,Area,Date" and is split on commas by the Init routine; the Rs and
        ' Pb grids both use this same 14-entry list. Column 0 of rows 1 to 14 is set True before
        ' the Init call, and Init copies column 0 before clearing, so every correlation starts
        ' ticked.
        For i = 1 To 14
            gridRsCorrelation(i, 0) = True
            gridPbCorrelation(i, 0) = True
        Next

        BoString(1) = "Standing,California,1947"
        BoString(2) = "Vasquez-Beggs,Databank,1980"
        BoString(3) = "Glaso,North Sea,1980"
        BoString(4) = "Al-Marhoun,Middle East,1988"
        BoString(5) = "McCain,Databank,1991"
        BoString(6) = "Dokla-Osman,UAE,1992"
        BoString(7) = "Farshad,Colombia,1992"
        BoString(8) = "DeGhetto,Databank,1994"
        BoString(9) = "Almehaideb,UAE,1997"
        BoString(10) = "Hanafy-Macary,Egypt,1997"
        BoString(11) = "Petrosky,Gulf of Mexico,1998"
        BoString(12) = "Al-Shammasi,Databank,1999"
        BoString(13) = "Dindoruk-Christman,Gulf of Mexico,2001"
        ' Bo has 13 correlations, so only rows 1 to 13 are pre-ticked; Init_BoCorrelation uses the
        ' same count.
        For i = 1 To 13
            gridBoCorrelation(i, 0) = True
        Next

        CoString(1) = "Vasquez-Beggs,Databank,1980"
        CoString(2) = "McCain,Databank,1991"
        CoString(3) = "Farshad,Colombia,1992"
        CoString(4) = "DeGhetto,Databank,1994"
        CoString(5) = "Petrosky,Gulf of Mexico,1998"
        CoString(6) = "Dindoruk-Christman,Gulf of Mexico,2001"
        ' Co and Uo each have six correlations, matching the 6-row loops in Init_CoCorrelation and
        ' Init_UoCorrelation.
        For i = 1 To 6
            gridCoCorrelation(i, 0) = True
        Next

        UoString(1) = "Chew-Connally,Databank,1959"
        UoString(2) = "Beggs-Robinson,Databank,1975"
        UoString(3) = "Glaso,North Sea,1980"
        UoString(4) = "McCain,Databank,1991"
        UoString(5) = "DeGhetto,Databank,1994"
        UoString(6) = "Dindoruk-Christman,Gulf of Mexico,2001"
        For i = 1 To 6
            gridUoCorrelation(i, 0) = True
        Next

        ' These calls must come after the string arrays and the True flags above are filled,
        ' because each Init reads both the strings and column 0 by row index.
        Init_PbCorrelation(gridRsCorrelation)
        Init_PbCorrelation(gridPbCorrelation)
        Init_BoCorrelation()
        Init_UoCorrelation()
        Init_CoCorrelation()

        ' The form opens on the gas panel, but the Calculate flags are not changed here; they are
        ' only set by the panel buttons.
        PanelGas.Visible = True
        PanelOil.Visible = False
        PanelWater.Visible = False

    End Sub

    ''' <summary>
    ''' Builds a 14-row correlation table on whichever grid it is given, so one routine serves both
    ''' the Rs and the Pb grids. It saves column 0 of rows 1 to 14 into listCal, clears the content,
    ''' sets the header row and sizes, writes author, area and date from PbString, and then restores
    ''' the saved ticks. listCal(14) gives indexes 0 to 14, and index 0 is unused.
    ''' </summary>
    Private Sub Init_PbCorrelation(grid As C1FlexGrid)

        Dim i As Integer

        Dim listCal(14) As Boolean
        Dim str() As String
        For i = 1 To 14
            listCal(i) = grid(i, 0)
        Next

        With grid
            ' Clearing content also erases the check boxes in column 0, so the copy taken above is
            ' the only thing that carries the user's ticks through a rebuild.
            .Clear(ClearFlags.Content)
            ' The header row is made twice the default height so that the captions fit in the
            ' taller cells.
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "Calculate"
            .Cols(0).DataType = GetType(Boolean)
            .Cols(1).Caption = "Author"
            .Cols(2).Caption = "Area"
            .Cols(3).Caption = "Date"
            .Cols(4).Caption = "Value"

            ' Five columns cover Calculate, Author, Area, Date and Value, with Value left empty
            ' here. Fifteen rows are one header row plus the 14 correlations.
            .Cols.Count = 5
            .Rows.Count = 15
            For i = 0 To .Cols.Count - 1
                .Cols(i).TextAlignFixed = TextAlignEnum.CenterCenter
            Next

            For i = 1 To 14
                ' Each string must contain at least two commas; with fewer fields, str(2) throws,
                ' and a comma inside a name would shift the fields into the wrong columns.
                str = PbString(i).Split(",")
                grid(i, 1) = str(0)
                grid(i, 2) = str(1)
                grid(i, 3) = str(2)
                ' The saved tick is restored last, after the text columns are written, so the
                ' Boolean column shows the state it had before the clear.
                grid(i, 0) = listCal(i)
            Next

            .AutoSizeCols(5)

        End With
    End Sub

    ''' <summary>
    ''' Works like Init_PbCorrelation but is tied to the Bo grid and BoString: it has 13
    ''' correlations, so Rows.Count is 14 (header plus 13), and only listCal(1) to listCal(13) are
    ''' used.
    ''' </summary>
    Private Sub Init_BoCorrelation()

        Dim i As Integer

        Dim listCal(14) As Boolean
        Dim str() As String
        For i = 1 To 13
            listCal(i) = gridBoCorrelation(i, 0)
        Next

        With gridBoCorrelation
            .Clear(ClearFlags.Content)
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "Calculate"
            .Cols(0).DataType = GetType(Boolean)
            .Cols(1).Caption = "Author"
            .Cols(2).Caption = "Area"
            .Cols(3).Caption = "Date"
            .Cols(4).Caption = "Value"

            .Cols.Count = 5
            .Rows.Count = 14
            For i = 0 To .Cols.Count - 1
                .Cols(i).TextAlignFixed = TextAlignEnum.CenterCenter
            Next

            For i = 1 To 13
                str = BoString(i).Split(",")
                gridBoCorrelation(i, 1) = str(0)
                gridBoCorrelation(i, 2) = str(1)
                gridBoCorrelation(i, 3) = str(2)
                gridBoCorrelation(i, 0) = listCal(i)
            Next

            .AutoSizeCols(5)

        End With

    End Sub

    ''' <summary>
    ''' Uses the same save, clear, fill and restore sequence for the Uo grid, with six correlations
    ''' from UoString and seven rows including the header.
    ''' </summary>
    Private Sub Init_UoCorrelation()

        Dim i As Integer

        Dim listCal(14) As Boolean
        Dim str() As String
        For i = 1 To 6
            listCal(i) = gridUoCorrelation(i, 0)
        Next

        With gridUoCorrelation
            .Clear(ClearFlags.Content)
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "Calculate"
            .Cols(0).DataType = GetType(Boolean)
            .Cols(1).Caption = "Author"
            .Cols(2).Caption = "Area"
            .Cols(3).Caption = "Date"
            .Cols(4).Caption = "Value"

            .Cols.Count = 5
            .Rows.Count = 7
            For i = 0 To .Cols.Count - 1
                .Cols(i).TextAlignFixed = TextAlignEnum.CenterCenter
            Next

            For i = 1 To 6
                str = UoString(i).Split(",")
                gridUoCorrelation(i, 1) = str(0)
                gridUoCorrelation(i, 2) = str(1)
                gridUoCorrelation(i, 3) = str(2)
                gridUoCorrelation(i, 0) = listCal(i)
            Next

            .AutoSizeCols(5)

        End With

    End Sub

    ''' <summary>
    ''' Uses the same sequence for the Co grid, with six correlations from CoString and seven rows
    ''' including the header.
    ''' </summary>
    Private Sub Init_CoCorrelation()

        Dim i As Integer

        Dim listCal(14) As Boolean
        Dim str() As String
        For i = 1 To 6
            listCal(i) = gridCoCorrelation(i, 0)
        Next

        With gridCoCorrelation
            .Clear(ClearFlags.Content)
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "Calculate"
            .Cols(0).DataType = GetType(Boolean)
            .Cols(1).Caption = "Author"
            .Cols(2).Caption = "Area"
            .Cols(3).Caption = "Date"
            .Cols(4).Caption = "Value"

            .Cols.Count = 5
            .Rows.Count = 7
            For i = 0 To .Cols.Count - 1
                .Cols(i).TextAlignFixed = TextAlignEnum.CenterCenter
            Next

            For i = 1 To 6
                str = CoString(i).Split(",")
                gridCoCorrelation(i, 1) = str(0)
                gridCoCorrelation(i, 2) = str(1)
                gridCoCorrelation(i, 3) = str(2)
                gridCoCorrelation(i, 0) = listCal(i)
            Next

            .AutoSizeCols(5)

        End With

    End Sub

#End Region

    ''' <summary>
    ''' Each panel button shows exactly one panel and sets exactly one of CalculateGas, CalculateOil
    ''' and CalculateWater to True, so the visible panel and the active flag always change together.
    ''' </summary>
    Private Sub btnGas_Activate(sender As Object, e As EventArgs) Handles btnGas.Click

        PanelGas.Visible = True
        PanelOil.Visible = False
        PanelWater.Visible = False
        CalculateGas = True
        CalculateOil = False
        CalculateWater = False

    End Sub

    ''' <summary>
    ''' Switches to the oil panel and makes oil the only active calculation, mirroring the gas and
    ''' water handlers.
    ''' </summary>
    Private Sub btnOil_Activate(sender As Object, e As EventArgs) Handles btnOil.Click

        PanelGas.Visible = False
        PanelOil.Visible = True
        PanelWater.Visible = False
        CalculateGas = False
        CalculateOil = True
        CalculateWater = False

    End Sub

    ''' <summary>
    ''' Switches to the water panel and makes water the only active calculation.
    ''' </summary>
    Private Sub btnWater_Activate(sender As Object, e As EventArgs) Handles btnWater.Click

        PanelGas.Visible = False
        PanelOil.Visible = False
        PanelWater.Visible = True
        CalculateGas = False
        CalculateOil = False
        CalculateWater = True

    End Sub

#Region "LostFocus"

    ''' <summary>
    ''' Runs whenever focus leaves any of the twelve composition boxes. Sum_Mole is passed 1, which
    ''' matches the index 1 used for the composition arrays at load, so the mole sum is refreshed
    ''' after each edit.
    ''' </summary>
    Private Sub txtC_Leave(sender As Object, e As EventArgs) Handles txtH2S.Leave, txtCO2.Leave, txtN2.Leave, txtC7.Leave, txtC6.Leave, txtiC5.Leave, txtC5.Leave, txtiC4.Leave, txtC4.Leave, txtC3.Leave, txtC2.Leave, txtC1.Leave

        Sum_Mole(1)

    End Sub

#End Region


End Class
