' Resets the water-drive form to a blank state when the New button is clicked. The click handler
' only calls FileNew, which disables both export buttons and zeroes the shared reservoir and fluid
' values before calling Init_RelPerms. It then restores the window title and empties the input and
' result text boxes and both date pickers. Finally it hides every chart and results grid.
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization
Imports C1.C1Excel
Imports C1.C1Pdf
Imports System.Math 'imports the math class
Imports C1.Win.C1FlexGrid

Partial Class frmHomoFracFlow
    Inherits System.Windows.Forms.Form

#Region "Global Variables"

    'Reservoir Input Variables

    'Related parameter


#End Region

#Region "Initialisation"
#End Region

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Me.FileNew()
    End Sub

    Private Sub FileNew()

        Me.btnPDF.Enabled = False
        Me.btnExcel.Enabled = False

        'Init global variables

        kroep = 0
        krwep = 0
        ResThickness = 0
        ResWidth = 0
        ResLength = 0
        Dip = 0
        Swc = 0
        Sor = 0
        Boi = 0
        Bo = 0
        Bw = 0
        Muo = 0
        Muw = 0
        Qwi = 0
        STOOIP = 0
        OilDensity = 0
        WaterDensity = 0
        Mobility = 0
        SFMobility = 0
        Qcrit = 0
        GravNo = 0
        Porosity = 0
        Permeability = 0
        NoPoints = 0

        Init_RelPerms()

        Dim obj
        Dim tb As TextBox

        Me.Text = APP_NAME

        'Clean the reservoir input
        For Each obj In Me.TabInput.Controls

            ' Only direct children of the tab are visited, so text boxes inside a nested panel or
            ' group box keep their text.
            If TypeOf obj Is TextBox Then
                tb = CType(obj, TextBox)
                tb.Text = ""
            End If

        Next obj

        'Init the results box
        For Each obj In Me.grpResults.Controls

            If TypeOf obj Is TextBox Then
                tb = CType(obj, TextBox)
                tb.Text = ""
            End If

        Next obj

        Me.dtSStartDate.IsEmpty = True
        Me.dtSEndDate.IsEmpty = True

        ' Hiding leaves the charts' and grids' old contents in place until something redraws them.
        Me.chartRelPerm.Visible = False
        Me.chartDiffuseWelge.Visible = False
        Me.chartProductionProfile.Visible = False

        Me.gridDiffuseWelge.Visible = False
        Me.gridDiffuseProfile.Visible = False
        Me.gridSegregatedResults.Visible = False
        Me.gridSegregatedProfile.Visible = False

    End Sub

End Class
