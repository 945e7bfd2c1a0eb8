' Resets the profile form to an empty new document. FileNew first disables export and calls
' CreateNewDocument. It then walks a fixed list of group boxes and tab controls, blanking their
' text boxes, and in two of them ticking every check box. Next it hides the grids and charts and
' reinitialises variables, the buildup and wells grids and the facility constants. It then copies
' the saved profile settings into Shared_Variables, resyncs the injection check boxes, and ends
' with Clear_Results so no figures from the previous document remain.
Imports C1.Win.C1Ribbon
Imports System.Drawing
Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid
Imports Profile.MODULE_DCA
Imports Profile.MODULE_Excel
Imports DevComponents.DotNetBar

Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'FILE MENU
    Private Sub FileNew()
        ' Both export buttons are switched off because the results they would export are cleared
        ' at the end of this method.
        btnPDF.Enabled = False
        btnExcel.Enabled = False
        Me.Text = APP_NAME
        CreateNewDocument()

        ' Only direct children of each container are visited, so a text box nested inside a panel
        ' or inner group within these containers keeps its text.
        For Each ctl In GroupBox1.Controls
            If TypeOf ctl Is TextBox Then
                Dim text As TextBox = DirectCast(ctl, TextBox)
                text.Text = ""
            End If
        Next

        For Each ctl In TabPanelField.Controls
            If TypeOf ctl Is TextBox Then
                Dim text As TextBox = DirectCast(ctl, TextBox)
                text.Text = ""
            End If
        Next

        For Each ctl In grpBuildup.Controls
            If TypeOf ctl Is TextBox Then
                Dim text As TextBox = DirectCast(ctl, TextBox)
                text.Text = ""
            End If
        Next

        ' In this group, check boxes are set to ticked rather than cleared, so a new document
        ' starts with every option here switched on.
        For Each ctl In grpWellDetails.Controls
            If TypeOf ctl Is TextBox Then
                Dim text As TextBox = DirectCast(ctl, TextBox)
                text.Text = ""
            End If
            If TypeOf ctl Is CheckBox Then
                Dim text As CheckBox = DirectCast(ctl, CheckBox)
                text.Checked = True
            End If
        Next

        For Each ctl In TabControlDefineWell.Controls
            If TypeOf ctl Is TextBox Then
                Dim text As TextBox = DirectCast(ctl, TextBox)
                text.Text = ""
            End If
        Next

        ' As with the well details group, every check box directly in this control ends up ticked.
        For Each ctl In TabControlWellSched.Controls
            If TypeOf ctl Is TextBox Then
                Dim text As TextBox = DirectCast(ctl, TextBox)
                text.Text = ""
            End If
            If TypeOf ctl Is CheckBox Then
                Dim text As CheckBox = DirectCast(ctl, CheckBox)
                text.Checked = True
            End If
        Next

        For Each ctl In grpAssocHydProd.Controls
            If TypeOf ctl Is TextBox Then
                Dim text As TextBox = DirectCast(ctl, TextBox)
                text.Text = ""
            End If
        Next

        For Each ctl In grpAssocWatProd.Controls
            If TypeOf ctl Is TextBox Then
                Dim text As TextBox = DirectCast(ctl, TextBox)
                text.Text = ""
            End If
        Next

        For Each ctl In grpWaterInj.Controls
            If TypeOf ctl Is TextBox Then
                Dim text As TextBox = DirectCast(ctl, TextBox)
                text.Text = ""
            End If
        Next

        For Each ctl In grpGasInj.Controls
            If TypeOf ctl Is TextBox Then
                Dim text As TextBox = DirectCast(ctl, TextBox)
                text.Text = ""
            End If
        Next

        For Each ctl In GroupBox8.Controls
            If TypeOf ctl Is TextBox Then
                Dim text As TextBox = DirectCast(ctl, TextBox)
                text.Text = ""
            End If
        Next

        For Each ctl In grpGaslift.Controls
            If TypeOf ctl Is TextBox Then
                Dim text As TextBox = DirectCast(ctl, TextBox)
                text.Text = ""
            End If
        Next

        For Each ctl In GroupBox3.Controls
            If TypeOf ctl Is TextBox Then
                Dim text As TextBox = DirectCast(ctl, TextBox)
                text.Text = ""
            End If
        Next

        For Each ctl In GroupBox12.Controls
            If TypeOf ctl Is TextBox Then
                Dim text As TextBox = DirectCast(ctl, TextBox)
                text.Text = ""
            End If
        Next


        'Field
        gridField.Visible = False
        ' Grids and charts are hidden rather than emptied; they stay out of sight until something
        ' shows them again.
        gridWells.Visible = False

        'charts
        chartMain.Visible = False
        chartGORNp.Visible = False
        chartGpTime.Visible = False
        chartNpfw.Visible = False

        ' Model state is reset before the buildup and wells grids are refilled and before the
        ' facility constants are reinitialised.
        Init_Variables()
        GridFill_Buildup()
        GridFill_Wells1()
        lblPRecovery.Text = ""
        Init_FacConst()

        'Setup Profile
        Shared_Variables.ProfileType = My.Settings.ProfileType
        ' The profile type, units, frequency, field type and global abandonment rate come from the
        ' saved user settings, so a new document inherits the last stored choices rather than
        ' fixed defaults.
        Shared_Variables.ProfileUnits = My.Settings.ProfileUnits
        Shared_Variables.ProfileFrequency = My.Settings.ProfileFrequency
        Shared_Variables.FieldType = My.Settings.FieldType
        Shared_Variables.GlobalQaQi = My.Settings.GlobalQaQi
        ' Only a positive rate is written into the abandonment boxes. With a stored value of 0,
        ' both boxes stay blank as cleared above, while 5 would put "5" in both.
        If Shared_Variables.GlobalQaQi > 0 Then
            txtAband.Text = Shared_Variables.GlobalQaQi
            txtFWQa.Text = Shared_Variables.GlobalQaQi
        End If

        'wells
        chkWInj.Checked = False
        ' Setting Checked to False raises CheckedChanged only if the box was ticked. Calling the
        ' handler directly makes sure dependent controls are updated even when the box was already
        ' clear.
        chkWInj_CheckedChanged(chkWInj, New System.EventArgs)
        chkGInj.Checked = False
        chkGInj_CheckedChanged(chkGInj, New System.EventArgs)

        'charts
        Clear_Results()

    End Sub

    ' Empties the results shown (summary labels, facility check colours and capacities).
    Private Sub Clear_Results()
        lblBUProduction.Text = ""
        lblOfftakeRate.Text = ""
        lblPlatEnd.Text = ""
        lblPlatEndProd.Text = ""
        lblPlatEndProdPercent.Text = ""
        lblDeclineDuration.Text = ""
        lblTotalDuration.Text = ""
        lblTotalProduction.Text = ""
        lblAbandonRate.Text = ""
        lblAcreWell.Text = ""
        lblNoProdWells.Text = ""
        lblNoInjWells.Text = ""
        lblResPerWell.Text = ""
        lblNoWorkovers.Text = ""
        lblResPerWO.Text = ""
        lblGasSF2.Text = ""
        ' Setting these labels to Transparent removes any highlight colour left from a previous
        ' calculation.
        lblFacConChk1.BackColor = Color.Transparent
        lblFacConChk2.BackColor = Color.Transparent
        lblFacConChk3.BackColor = Color.Transparent
        lblFacConChk4.BackColor = Color.Transparent
        lblFacConChk5.BackColor = Color.Transparent
        lblFacConChk6.BackColor = Color.Transparent
        lblFOilSep2.Text = ""
        lblFTotLiq2.Text = ""
        lblFWatProd2.Text = ""
        lblFWatInj2.Text = ""
        lblFGasInj2.Text = ""
        lblFGasComp2.Text = ""
    End Sub

End Class
