Imports WaterDrive

' The nine tools written for the navigation pane, each through its Calculate button.
<Collection("Forms")>
Public Class NewToolTests

    ''' <summary>
    ''' Opens the tool, fills the named boxes, presses Calculate and fails if any message box
    ''' appears. The inputs alternate box name and value, so an odd count would index past the end.
    ''' </summary>
    Private Shared Function Calc(ByVal t As Type, ByVal ParamArray inputs() As String) As Form
        Dim f As Form = Opened(t)
        For i As Integer = 0 To inputs.Length - 1 Step 2
            SetText(f, inputs(i), inputs(i + 1))
        Next
        Assert.Empty(AnswerDialogs(Sub() Click(f, "btnCalculate_Click")))
        Return f
    End Function

    <Fact>
    Sub MobilityRatioIsWaterOverOilMobility()
        ' M = (krw/Uw)/(kro/Uo) = (0.3/0.5)/(0.8/2) = 0.6/0.4 = 1.5, which is above 1, so the
        ' displacement is reported as unfavourable.
        Dim f = Calc(GetType(frmMobility), "txtkro", "0.8", "txtkrw", "0.3", "txtUo", "2", "txtUw", "0.5")
        Assert.Equal(1.5, Number(f, "txtMobility"), 4)
        Assert.StartsWith("Unfavourable", Text(f, "txtDisplacement"))
    End Sub

    <Fact>
    Sub ArealSweepAtAndAfterBreakthrough()
        Dim f = Calc(GetType(frmArealSweep), "txtMobility", "1", "txtWiWibt", "1")
        Assert.Equal(0.6847, Number(f, "txtEaBT"), 3)
        ' At exactly the breakthrough volume (Wi/Wibt = 1) the sweep equals the breakthrough
        ' sweep. Three times that volume must sweep more.
        Assert.Equal(Number(f, "txtEaBT"), Number(f, "txtEa"), 4)
        f = Calc(GetType(frmArealSweep), "txtMobility", "1", "txtWiWibt", "3")
        Assert.True(Number(f, "txtEa") > Number(f, "txtEaBT"))
    End Sub

    <Fact>
    Sub WatercutToReservoirAndSurfaceWOR()
        ' Reservoir WOR = fw/(1 - fw) = 0.9/0.1 = 9. At the surface it is 9 × Bo/Bw = 9 × 1.2 =
        ' 10.8, and the surface cut is 10.8/(1 + 10.8).
        Dim f = Calc(GetType(frmFwWOR), "txtfw", "0.9", "txtBo", "1.2", "txtBw", "1")
        Assert.Equal(9, Number(f, "txtWORres"), 4)
        Assert.Equal(10.8, Number(f, "txtWORsurf"), 4)
        Assert.Equal(10.8 / 11.8, Number(f, "txtfwsurf"), 4)
    End Sub

    <Fact>
    Sub RecoveryFactorIsTheProductOfTheEfficiencies()
        ' RF = 0.6 × 0.8 × 0.7 = 0.336, and Np = 0.336 × 100 = 33.6 in the STOOIP's units.
        Dim f = Calc(GetType(frmRFs), "txtEd", "0.6", "txtEa", "0.8", "txtEv", "0.7", "txtSTOOIP", "100")
        Assert.Equal(0.336, Number(f, "txtRF"), 4)
        Assert.Equal(33.6, Number(f, "txtNp"), 3)
    End Sub

    <Fact>
    Sub DisplacementEfficiencyWithAndWithoutShrinkage()
        ' Without shrinkage, Ed = (1 - Swc - Sor)/(1 - Swc) = 0.55/0.8 = 0.6875. With shrinkage,
        ' each saturation is divided by its formation volume factor.
        Dim f = Calc(GetType(frmDispEfficiency), "txtSwc", "0.2", "txtSor", "0.25", "txtBoi", "1.25", "txtBo", "1.2")
        Assert.Equal(0.6875, Number(f, "txtEdMax"), 4)
        Assert.Equal((0.8 / 1.25 - 0.25 / 1.2) / (0.8 / 1.25), Number(f, "txtEd"), 4)
    End Sub

    <Fact>
    Sub TrappedGasLowersResidualOil()
        Dim f = Calc(GetType(frmDeltaSor), "txtSgi", "0.15", "txtSgtMax", "0.3", "txtSwc", "0.2", "txtSor", "0.3")
        ' With Sgi = 0.15, 1/0.3 - 1/0.8 = 2.0833, and times 0.15 that gives 0.3125. So Sgt =
        ' 0.15/1.3125 ≈ 0.1143, and residual oil falls to 0.3 - 0.1143 ≈ 0.1857.
        Dim Sgt As Double = 0.15 / (1 + (1 / 0.3 - 1 / 0.8) * 0.15)
        Assert.Equal(Sgt, Number(f, "txtSgt"), 4)
        Assert.Equal(0.3 - Sgt, Number(f, "txtSorg"), 4)
    End Sub

    <Fact>
    Sub HomogeneousLayersHaveNoVariationAndSpreadOnesDo()
        Dim f As Form = Opened(GetType(frmDykstraLor))
        Dim g As DataGridView = CType(Member(f, "gridLayers"), DataGridView)
        g.Rows.Clear()
        ' Two identical rows give zero variation and a zero Lorenz coefficient. The third row,
        ' with far smaller second and third values, then pushes both measures into 0.1–1.
        g.Rows.Add(10, 100, 0.2) : g.Rows.Add(10, 100, 0.2)
        Click(f, "btnCalculate_Click")
        Assert.Equal(0, Number(f, "txtV"), 4)
        Assert.Equal(0, Number(f, "txtLorenz"), 4)
        g.Rows.Add(10, 5, 0.1)
        Click(f, "btnCalculate_Click")
        Assert.InRange(Number(f, "txtV"), 0.1, 1)
        Assert.InRange(Number(f, "txtLorenz"), 0.1, 1)
    End Sub

    <Fact>
    Sub CoreyFitRecoversTheExponents()
        Dim f As Form = Opened(GetType(frmFitCorey))
        SetText(f, "txtSwc", "0.2") : SetText(f, "txtSor", "0.2")
        Dim g As DataGridView = CType(Member(f, "gridRelPerm"), DataGridView)
        g.Rows.Clear()
        For Each Sw As Double In {0.3, 0.4, 0.5, 0.6, 0.7}
            ' S spreads Sw between Swc = 0.2 and 1 - Sor = 0.8. For example, Sw = 0.5 gives S =
            ' 0.5, krw = 0.3 × 0.25 = 0.075 and kro = 0.8 × 0.125 = 0.1. Because these are exact
            ' Corey points, the fit should give back 2, 3, 0.3 and 0.8.
            Dim S As Double = (Sw - 0.2) / 0.6
            g.Rows.Add(Sw, 0.3 * S ^ 2, 0.8 * (1 - S) ^ 3)
        Next
        Click(f, "btnCalculate_Click")
        Assert.Equal(2, Number(f, "txtnw"), 2)
        Assert.Equal(3, Number(f, "txtno"), 2)
        Assert.Equal(0.3, Number(f, "txtkrwEnd"), 3)
        Assert.Equal(0.8, Number(f, "txtkroEnd"), 3)
    End Sub

    <Fact>
    Sub LayersBreakThroughInOrderOfPermeability()
        Dim f As Form = Opened(GetType(frmCraigLayers))
        SetText(f, "txtMobility", "1")
        Dim g As DataGridView = CType(Member(f, "gridLayers"), DataGridView)
        g.Rows.Clear()
        ' With mobility 1, the 100 layer comes first in the results, and the other layer's row
        ' reads "all water" in its fourth column.
        g.Rows.Add(1, 50) : g.Rows.Add(1, 100)
        Click(f, "btnCalculate_Click")
        Dim r As DataGridView = CType(Member(f, "gridResults"), DataGridView)
        Assert.Equal(100.0, CDbl(r.Rows(0).Cells(1).Value))
        Assert.Equal(0.75, CDbl(r.Rows(0).Cells(2).Value), 4)
        Assert.Equal(2.0, CDbl(r.Rows(0).Cells(3).Value), 3)
        Assert.Equal("all water", CStr(r.Rows(1).Cells(3).Value))
    End Sub

    <Fact>
    Sub BadInputIsNamedAndNothingIsComputed()
        Dim f As Form = Opened(GetType(frmMobility))
        ' The mobility box is emptied first, so an empty box after the click proves that nothing
        ' was written.
        SetText(f, "txtMobility", "")
        SetText(f, "txtUw", "abc")
        Dim msgs = AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))
        Assert.Single(msgs)
        ' Only one message appears, and it names the bad water viscosity input.
        Assert.Contains("Water viscosity", msgs(0))
        Assert.Equal("", Text(f, "txtMobility"))
    End Sub

End Class
