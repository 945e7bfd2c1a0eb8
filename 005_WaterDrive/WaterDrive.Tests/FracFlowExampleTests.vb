Imports WaterDrive

' The example cases of the single-layer and layered fractional flow tools, each loaded by its
' button and run by the form's own calculation.
<Collection("Forms")>
Public Class FracFlowExampleTests

    <Fact>
    Sub SingleLayerExampleCalculates()
        Dim f As Form = Opened(GetType(frmHomoFracFlow))
        Click(f, "btnExample_Click")
        Dim msgs = AnswerDialogs(Sub() Click(f, "btnCalculate_Click"))
        Assert.True(msgs.Count = 0, String.Join(" | ", msgs))
        Assert.Equal(New Date(2020, 1, 1), Member(f, "dtSStartDate").Value)
        Assert.InRange(Number(f, "txtSwbt"), 0.2, 0.75)
        Assert.True(Number(f, "txtNpdbt") > 0)
        Assert.True(Member(f, "chartProductionProfile").Series("Diffuse Y1").Points.Count > 0)
    End Sub

    <Fact>
    Sub LayeredExampleCalculatesFractionalFlowAndWelge()
        Dim f As Form = Opened(GetType(frmLayeredFracFlow))
        Click(f, "btnExample_Click")
        Dim msgs = AnswerDialogs(Sub()
                                     Click(f, "btnCalcFracFlow_Click")
                                     Click(f, "btnCalcWelgeDisp_Click")
                                 End Sub)
        Assert.True(msgs.Count = 0, String.Join(" | ", msgs))
        Assert.Equal(5, CInt(Member(f, "NoLayers")))
        ' The five layers' thicknesses, 12 + 8 + 15 + 10 + 6 ft.
        Assert.Equal(51, Number(f, "txthThickness"), 4)
        Assert.InRange(Number(f, "txthSwc"), 0.15, 0.3)
        Assert.True(Member(f, "chartWelge").Series("Layer Calculation").Points.Count > 0)
    End Sub

End Class
