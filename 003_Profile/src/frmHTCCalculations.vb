''' <summary>
''' Computes a heat transfer coefficient for a wellbore from pipe radii, for flow either up the
''' tubing or up the casing. On load, SetSizes fills parallel 1-based tables of tubing and casing
''' names, outside diameters and inside diameters. It loads the names into two list boxes and picks
''' a default size in each. The selection handlers then copy the matching diameters into text boxes,
''' which the user may also overwrite by typing. The calculate button reads the wellbore, casing
''' and, for tubing flow, tubing diameters back from those boxes. The flow-type list decides both
''' which inputs are enabled and which formula runs.
''' </summary>
Public Class frmHTCCalculations
    ''' <summary>
    ''' Tubing table: element i of TubString, TubOD and TubID describes one size, with diameters in
    ''' inches. Only elements 1 to 62 are filled; element 0 and elements 63 to 70 are never read,
    ''' because list index n maps to element n+1.
    ''' </summary>
    Private TubString(70) As String
    Private TubOD(70) As Double
    Private TubID(70) As Double

    ''' <summary>
    ''' Casing table with the same layout as the tubing table; elements 1 to 78 are filled and the
    ''' rest are unused.
    ''' </summary>
    Private CasString(80) As String
    Private CasOD(80) As Double
    Private CasID(80) As Double

    ''' <summary>
    ''' Read once when the form is created and used for every parse in btnCalcHTC_Click. CStr in the
    ''' selection handlers also formats with the current culture, so decimals copied into the boxes
    ''' parse back the same way.
    ''' </summary>
    Private curC As Globalization.CultureInfo = Globalization.CultureInfo.CurrentCulture

    Private Sub frmHTCCalculations_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        txtHTC.BackColor = My.Settings.ResultBoxColor

        lstFlowType.Items.Add("Tubing Flow")
        lstFlowType.Items.Add("Casing Flow")
        ' Setting SelectedIndex here raises lstFlowType_SelectedIndexChanged, so the tubing boxes
        ' and the annulus fluid list start out enabled.
        lstFlowType.SelectedIndex = 0

        lstAnnFluid.Items.Add("Gas")
        lstAnnFluid.Items.Add("Water")
        lstAnnFluid.SelectedIndex = 0

        ' Besides filling the size lists, SetSizes sets their default selections, and that is what
        ' first fills the four diameter boxes.
        SetSizes()
    End Sub

    ''' <summary>
    ''' Index 0 is tubing flow. Any other index disables tubing OD, tubing ID and annulus fluid,
    ''' because the casing-flow formula in btnCalcHTC_Click reads none of them. Disabling keeps
    ''' their text, so switching back restores the earlier values.
    ''' </summary>
    Private Sub lstFlowType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFlowType.SelectedIndexChanged
        If lstFlowType.SelectedIndex = 0 Then
            txtTubingOD.Enabled = True
            txtTubingID.Enabled = True
            lstAnnFluid.Enabled = True
        Else
            txtTubingOD.Enabled = False
            txtTubingID.Enabled = False
            lstAnnFluid.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Fills the tables first and the list boxes second, since the loading loops read the tables.
    ''' Items are added without clearing, so each extra call appends another full copy of every size
    ''' to lstTubing and lstCasing.
    ''' </summary>
    Sub SetSizes()
        'Define list of different tubing and casing sizes 

        'Tubing
        TubString(1) = "5.5 in OD, 14 lb/ft"
        TubString(2) = "5.5 in OD, 15.5 lb/ft"
        TubString(3) = "5.5 in OD, 17 lb/ft"
        TubString(4) = "5.5 in OD, 20 lb/ft"
        TubString(5) = "5.5 in OD, 23 lb/ft"
        TubString(6) = "5.5 in OD, 26 lb/ft"
        TubString(7) = "5.5 in OD, 26.8 lb/ft"
        TubString(8) = "5.5 in OD, 28.4 lb/ft"
        TubString(9) = "5.5 in OD, 29.7 lb/ft"
        TubString(10) = "5 in OD, 13 lb/ft"
        TubString(11) = "5 in OD, 15 lb/ft"
        TubString(12) = "5 in OD, 18 lb/ft"
        TubString(13) = "5 in OD, 20.3 lb/ft"
        TubString(14) = "5 in OD, 20.8 lb/ft"
        TubString(15) = "5 in OD, 21.4 lb/ft"
        TubString(16) = "5 in OD, 23.2 lb/ft"
        TubString(17) = "5 in OD, 24.1 lb/ft"
        TubString(18) = "4.5 in OD, 10.5 lb/ft"
        TubString(19) = "4.5 in OD, 11.6 lb/ft"
        TubString(20) = "4.5 in OD, 12.6 lb/ft"
        TubString(21) = "4.5 in OD, 13.5 lb/ft"
        TubString(22) = "4.5 in OD, 15.1 lb/ft"
        TubString(23) = "4.5 in OD, 17 lb/ft"
        TubString(24) = "4.5 in OD, 17.7 lb/ft"
        TubString(25) = "4.5 in OD, 18.9 lb/ft"
        TubString(26) = "4.5 in OD, 21.5 lb/ft"
        TubString(27) = "4.5 in OD, 23.7 lb/ft"
        TubString(28) = "4 in OD, 8.2 lb/ft"
        TubString(29) = "4 in OD, 9.5 lb/ft"
        TubString(30) = "4 in OD, 10.9 lb/ft"
        TubString(31) = "4 in OD, 12.1 lb/ft"
        TubString(32) = "4 in OD, 13.2 lb/ft"
        TubString(33) = "4 in OD, 14.8 lb/ft"
        TubString(34) = "4 in OD, 16.1 lb/ft"
        TubString(35) = "4 in OD, 16.5 lb/ft"
        TubString(36) = "4 in OD, 18.9 lb/ft"
        TubString(37) = "4 in OD, 22.2 lb/ft"
        TubString(38) = "3.5 in OD, 6.5 lb/ft"
        TubString(39) = "3.5 in OD, 7.7 lb/ft"
        TubString(40) = "3.5 in OD, 9.2 lb/ft"
        TubString(41) = "3.5 in OD, 10.2 lb/ft"
        TubString(42) = "3.5 in OD, 12.7 lb/ft"
        TubString(43) = "3.5 in OD, 13.7 lb/ft"
        TubString(44) = "3.5 in OD, 14.3 lb/ft"
        TubString(45) = "3.5 in OD, 14.7 lb/ft"
        TubString(46) = "3.5 in OD, 15.5 lb/ft"
        TubString(47) = "3.5 in OD, 16.7 lb/ft"
        TubString(48) = "3.5 in OD, 18.35 lb/ft"
        TubString(49) = "2.875 in OD, 6.4 lb/ft"
        TubString(50) = "2.875 in OD, 7.8 lb/ft"
        TubString(51) = "2.875 in OD, 8.6 lb/ft"
        TubString(52) = "2.875 in OD, 9.35 lb/ft"
        TubString(53) = "2.875 in OD, 9.8 lb/ft"
        TubString(54) = "2.875 in OD, 10.5 lb/ft"
        TubString(55) = "2.875 in OD, 10.7 lb/ft"
        TubString(56) = "2.875 in OD, 11.5 lb/ft"
        TubString(57) = "2.375 in OD, 4.6 lb/ft"
        TubString(58) = "2.375 in OD, 5.1 lb/ft"
        TubString(59) = "2.375 in OD, 5.8 lb/ft"
        TubString(60) = "2.375 in OD, 6.3 lb/ft"
        TubString(61) = "2.375 in OD, 6.6 lb/ft"
        TubString(62) = "2.375 in OD, 7.35 lb/ft"

        ' Each OD and ID pair belongs to the name with the same index. For example, 5.5 in OD at
        ' 14 lb/ft has an ID of 4.887 in, while at 29.7 lb/ft it has 4.251 in.
        TubOD(1) = 5.5 : TubID(1) = 4.887
        TubOD(2) = 5.5 : TubID(2) = 4.825
        TubOD(3) = 5.5 : TubID(3) = 4.767
        TubOD(4) = 5.5 : TubID(4) = 4.653
        TubOD(5) = 5.5 : TubID(5) = 4.545
        TubOD(6) = 5.5 : TubID(6) = 4.423
        TubOD(7) = 5.5 : TubID(7) = 4.375
        TubOD(8) = 5.5 : TubID(8) = 4.315
        TubOD(9) = 5.5 : TubID(9) = 4.251
        TubOD(10) = 5.0 : TubID(10) = 4.369
        TubOD(11) = 5.0 : TubID(11) = 4.283
        TubOD(12) = 5.0 : TubID(12) = 4.151
        TubOD(13) = 5.0 : TubID(13) = 4.059
        TubOD(14) = 5.0 : TubID(14) = 4.031
        TubOD(15) = 5.0 : TubID(15) = 4.001
        TubOD(16) = 5.0 : TubID(16) = 3.919
        TubOD(17) = 5.0 : TubID(17) = 3.875
        TubOD(18) = 4.5 : TubID(18) = 3.927
        TubOD(19) = 4.5 : TubID(19) = 3.875
        TubOD(20) = 4.5 : TubID(20) = 3.833
        TubOD(21) = 4.5 : TubID(21) = 3.795
        TubOD(22) = 4.5 : TubID(22) = 3.701
        TubOD(23) = 4.5 : TubID(23) = 3.615
        TubOD(24) = 4.5 : TubID(24) = 3.571
        TubOD(25) = 4.5 : TubID(25) = 3.515
        TubOD(26) = 4.5 : TubID(26) = 3.375
        TubOD(27) = 4.5 : TubID(27) = 3.255
        TubOD(28) = 4.0 : TubID(28) = 3.495
        TubOD(29) = 4.0 : TubID(29) = 3.423
        TubOD(30) = 4.0 : TubID(30) = 3.351
        TubOD(31) = 4.0 : TubID(31) = 3.277
        TubOD(32) = 4.0 : TubID(32) = 3.215
        TubOD(33) = 4.0 : TubID(33) = 3.115
        TubOD(34) = 4.0 : TubID(34) = 3.045
        TubOD(35) = 4.0 : TubID(35) = 3.015
        TubOD(36) = 4.0 : TubID(36) = 2.875
        TubOD(37) = 4.0 : TubID(37) = 2.655
        TubOD(38) = 3.5 : TubID(38) = 3.035
        TubOD(39) = 3.5 : TubID(39) = 2.943
        TubOD(40) = 3.5 : TubID(40) = 2.867
        TubOD(41) = 3.5 : TubID(41) = 2.797
        TubOD(42) = 3.5 : TubID(42) = 2.625
        TubOD(43) = 3.5 : TubID(43) = 2.549
        TubOD(44) = 3.5 : TubID(44) = 2.515
        TubOD(45) = 3.5 : TubID(45) = 2.477
        TubOD(46) = 3.5 : TubID(46) = 2.423
        TubOD(47) = 3.5 : TubID(47) = 2.355
        TubOD(48) = 3.5 : TubID(48) = 2.225
        TubOD(49) = 2.875 : TubID(49) = 2.347
        TubOD(50) = 2.875 : TubID(50) = 2.229
        TubOD(51) = 2.875 : TubID(51) = 2.165
        TubOD(52) = 2.875 : TubID(52) = 2.101
        TubOD(53) = 2.875 : TubID(53) = 2.057
        TubOD(54) = 2.875 : TubID(54) = 1.997
        TubOD(55) = 2.875 : TubID(55) = 1.971
        TubOD(56) = 2.875 : TubID(56) = 1.901
        TubOD(57) = 2.375 : TubID(57) = 1.901
        TubOD(58) = 2.375 : TubID(58) = 1.845
        TubOD(59) = 2.375 : TubID(59) = 1.773
        TubOD(60) = 2.375 : TubID(60) = 1.721
        TubOD(61) = 2.375 : TubID(61) = 1.691
        TubOD(62) = 2.375 : TubID(62) = 1.609

        'Casing
        CasString(1) = "14 in OD, 86 lb/ft"
        ' Entries 63 to 78 repeat tubing entries 2 to 17, with the same names and diameters, so
        ' these sizes can also be chosen as casing.
        CasString(2) = "14 in OD, 93 lb/ft"
        CasString(3) = "14 in OD, 100 lb/ft"
        CasString(4) = "14 in OD, 106 lb/ft"
        CasString(5) = "14 in OD, 114 lb/ft"
        CasString(6) = "14 in OD, 120 lb/ft"
        CasString(7) = "13.625 in OD, 88.2 lb/ft"
        CasString(8) = "13.375 in OD, 61 lb/ft"
        CasString(9) = "13.375 in OD, 68 lb/ft"
        CasString(10) = "13.375 in OD, 72 lb/ft"
        CasString(11) = "13.375 in OD, 77 lb/ft"
        CasString(12) = "13.375 in OD, 80.7 lb/ft"
        CasString(13) = "13.375 in OD, 85 lb/ft"
        CasString(14) = "13.375 in OD, 86 lb/ft"
        CasString(15) = "11.875 in OD, 71.8 lb/ft"
        CasString(16) = "11.75 in OD, 54 lb/ft"
        CasString(17) = "11.75 in OD, 60 lb/ft"
        CasString(18) = "11.75 in OD, 65 lb/ft"
        CasString(19) = "11.75 in OD, 71 lb/ft"
        CasString(20) = "10.75 in OD, 45.5 lb/ft"
        CasString(21) = "10.75 in OD, 51 lb/ft"
        CasString(22) = "10.75 in OD, 55.5 lb/ft"
        CasString(23) = "10.75 in OD, 60.7 lb/ft"
        CasString(24) = "10.75 in OD, 65.7 lb/ft"
        CasString(25) = "9.875 in OD, 62.8 lb/ft"
        CasString(26) = "9.875 in OD, 66.4 lb/ft"
        CasString(27) = "9.875 in OD, 66.9 lb/ft"
        CasString(28) = "9.875 in OD, 67.5 lb/ft"
        CasString(29) = "9.875 in OD, 68.9 lb/ft"
        CasString(30) = "9.875 in OD, 70.5 lb/ft"
        CasString(31) = "9.875 in OD, 72 lb/ft"
        CasString(32) = "9.625 in OD, 40 lb/ft"
        CasString(33) = "9.625 in OD, 43.5 lb/ft"
        CasString(34) = "9.625 in OD, 47 lb/ft"
        CasString(35) = "9.625 in OD, 53.5 lb/ft"
        CasString(36) = "9.625 in OD, 58.4 lb/ft"
        CasString(37) = "8.625 in OD, 36 lb/ft"
        CasString(38) = "8.625 in OD, 40 lb/ft"
        CasString(39) = "8.625 in OD, 44 lb/ft"
        CasString(40) = "8.625 in OD, 49 lb/ft"
        CasString(41) = "8.625 in OD, 52 lb/ft"
        CasString(42) = "7.75 in OD, 46.1 lb/ft"
        CasString(43) = "7.625 in OD, 26.4 lb/ft"
        CasString(44) = "7.625 in OD, 29.7 lb/ft"
        CasString(45) = "7.625 in OD, 33.7 lb/ft"
        CasString(46) = "7.625 in OD, 35.8 lb/ft"
        CasString(47) = "7.625 in OD, 39 lb/ft"
        CasString(48) = "7.625 in OD, 42.8 lb/ft"
        CasString(49) = "7.625 in OD, 45.3 lb/ft"
        CasString(50) = "7.625 in OD, 47.1 lb/ft"
        CasString(51) = "7 in OD, 23 lb/ft"
        CasString(52) = "7 in OD, 26 lb/ft"
        CasString(53) = "7 in OD, 29 lb/ft"
        CasString(54) = "7 in OD, 32 lb/ft"
        CasString(55) = "7 in OD, 35 lb/ft"
        CasString(56) = "7 in OD, 38 lb/ft"
        CasString(57) = "7 in OD, 41 lb/ft"
        CasString(58) = "6.625 in OD, 20 lb/ft"
        CasString(59) = "6.625 in OD, 23.2 lb/ft"
        CasString(60) = "6.625 in OD, 24 lb/ft"
        CasString(61) = "6.625 in OD, 28 lb/ft"
        CasString(62) = "6.625 in OD, 32 lb/ft"
        CasString(63) = "5.5 in OD, 15.5 lb/ft"
        CasString(64) = "5.5 in OD, 17 lb/ft"
        CasString(65) = "5.5 in OD, 20 lb/ft"
        CasString(66) = "5.5 in OD, 23 lb/ft"
        CasString(67) = "5.5 in OD, 26 lb/ft"
        CasString(68) = "5.5 in OD, 26.8 lb/ft"
        CasString(69) = "5.5 in OD, 28.4 lb/ft"
        CasString(70) = "5.5 in OD, 29.7 lb/ft"
        CasString(71) = "5 in OD, 13 lb/ft"
        CasString(72) = "5 in OD, 15 lb/ft"
        CasString(73) = "5 in OD, 18 lb/ft"
        CasString(74) = "5 in OD, 20.3 lb/ft"
        CasString(75) = "5 in OD, 20.8 lb/ft"
        CasString(76) = "5 in OD, 21.4 lb/ft"
        CasString(77) = "5 in OD, 23.2 lb/ft"
        CasString(78) = "5 in OD, 24.1 lb/ft"

        ' Casing diameters are in inches and are matched by index to CasString, in the same way as
        ' the tubing table.
        CasOD(1) = 14 : CasID(1) = 12.613
        CasOD(2) = 14 : CasID(2) = 12.513
        CasOD(3) = 14 : CasID(3) = 12.413
        CasOD(4) = 14 : CasID(4) = 12.313
        CasOD(5) = 14 : CasID(5) = 12.213
        CasOD(6) = 14 : CasID(6) = 12.113
        CasOD(7) = 13.625 : CasID(7) = 12.188
        CasOD(8) = 13.375 : CasID(8) = 12.359
        CasOD(9) = 13.375 : CasID(9) = 12.259
        CasOD(10) = 13.375 : CasID(10) = 12.191
        CasOD(11) = 13.375 : CasID(11) = 12.119
        CasOD(12) = 13.375 : CasID(12) = 12.059
        CasOD(13) = 13.375 : CasID(13) = 12.003
        CasOD(14) = 13.375 : CasID(14) = 11.969
        CasOD(15) = 11.875 : CasID(15) = 10.555
        CasOD(16) = 11.75 : CasID(16) = 10.724
        CasOD(17) = 11.75 : CasID(17) = 10.616
        CasOD(18) = 11.75 : CasID(18) = 10.526
        CasOD(19) = 11.75 : CasID(19) = 10.43
        CasOD(20) = 10.75 : CasID(20) = 9.794
        CasOD(21) = 10.75 : CasID(21) = 9.694
        CasOD(22) = 10.75 : CasID(22) = 9.604
        CasOD(23) = 10.75 : CasID(23) = 9.504
        CasOD(24) = 10.75 : CasID(24) = 9.404
        CasOD(25) = 9.875 : CasID(25) = 8.469
        CasOD(26) = 9.875 : CasID(26) = 8.397
        CasOD(27) = 9.875 : CasID(27) = 8.383
        CasOD(28) = 9.875 : CasID(28) = 8.363
        CasOD(29) = 9.875 : CasID(29) = 8.319
        CasOD(30) = 9.875 : CasID(30) = 8.279
        CasOD(31) = 9.875 : CasID(31) = 8.269
        CasOD(32) = 9.625 : CasID(32) = 8.679
        CasOD(33) = 9.625 : CasID(33) = 8.599
        CasOD(34) = 9.625 : CasID(34) = 8.525
        CasOD(35) = 9.625 : CasID(35) = 8.379
        CasOD(36) = 9.625 : CasID(36) = 8.279
        CasOD(37) = 8.625 : CasID(37) = 7.7
        CasOD(38) = 8.625 : CasID(38) = 7.6
        CasOD(39) = 8.625 : CasID(39) = 7.5
        CasOD(40) = 8.625 : CasID(40) = 7.386
        CasOD(41) = 8.625 : CasID(41) = 7.31
        CasOD(42) = 7.75 : CasID(42) = 6.435
        CasOD(43) = 7.625 : CasID(43) = 6.844
        CasOD(44) = 7.625 : CasID(44) = 6.75
        CasOD(45) = 7.625 : CasID(45) = 6.64
        CasOD(46) = 7.625 : CasID(46) = 6.57
        CasOD(47) = 7.625 : CasID(47) = 6.5
        CasOD(48) = 7.625 : CasID(48) = 6.376
        CasOD(49) = 7.625 : CasID(49) = 6.31
        CasOD(50) = 7.625 : CasID(50) = 6.25
        CasOD(51) = 7 : CasID(51) = 6.241
        CasOD(52) = 7 : CasID(52) = 6.151
        CasOD(53) = 7 : CasID(53) = 6.059
        CasOD(54) = 7 : CasID(54) = 5.969
        CasOD(55) = 7 : CasID(55) = 5.879
        CasOD(56) = 7 : CasID(56) = 5.795
        CasOD(57) = 7 : CasID(57) = 5.695
        CasOD(58) = 6.625 : CasID(58) = 5.924
        CasOD(59) = 6.625 : CasID(59) = 5.84
        CasOD(60) = 6.625 : CasID(60) = 5.796
        CasOD(61) = 6.625 : CasID(61) = 5.666
        CasOD(62) = 6.625 : CasID(62) = 5.55
        CasOD(63) = 5.5 : CasID(63) = 4.825
        CasOD(64) = 5.5 : CasID(64) = 4.767
        CasOD(65) = 5.5 : CasID(65) = 4.653
        CasOD(66) = 5.5 : CasID(66) = 4.545
        CasOD(67) = 5.5 : CasID(67) = 4.423
        CasOD(68) = 5.5 : CasID(68) = 4.375
        CasOD(69) = 5.5 : CasID(69) = 4.315
        CasOD(70) = 5.5 : CasID(70) = 4.251
        CasOD(71) = 5 : CasID(71) = 4.369
        CasOD(72) = 5 : CasID(72) = 4.283
        CasOD(73) = 5 : CasID(73) = 4.151
        CasOD(74) = 5 : CasID(74) = 4.059
        CasOD(75) = 5 : CasID(75) = 4.031
        CasOD(76) = 5 : CasID(76) = 4.001
        CasOD(77) = 5 : CasID(77) = 3.919
        CasOD(78) = 5 : CasID(78) = 3.875

        'Load Tubing Strings
        Dim i As Integer
        ' The bound 62 equals the number of filled tubing entries and 78 below does the same for
        ' casing. As a result, list index n shows table element n+1.
        For i = 1 To 62
            lstTubing.Items.Add(TubString(i))
        Next i

        'Load Casing Strings
        For i = 1 To 78
            lstCasing.Items.Add(CasString(i))
        Next i
        ' These assignments raise the SelectedIndexChanged handlers, which fill the diameter
        ' boxes. Casing index 53 is element 54, a 7 in OD pipe with an ID of 5.969. Tubing index 4
        ' is element 5, a 5.5 in OD pipe with an ID of 4.545.
        lstCasing.SelectedIndex = 53
        lstTubing.SelectedIndex = 4
    End Sub

    Private Sub lstTubing_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTubing.SelectedIndexChanged
        Dim i As Integer
        ' Tests every list index and copies the table element one above it, because the tables
        ' start at 1. With no selection (index -1), nothing matches and the boxes keep their
        ' current text.
        For i = 0 To 61
            If lstTubing.SelectedIndex = i Then
                txtTubingOD.Text = CStr(TubOD(i + 1))
                txtTubingID.Text = CStr(TubID(i + 1))
            End If
        Next i
    End Sub

    Private Sub lstCasing_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCasing.SelectedIndexChanged
        Dim i As Integer
        ' Uses the same mapping for casing: index i reads CasOD and CasID at i+1, and the bound 77
        ' covers the 78 filled entries.
        For i = 0 To 77
            If lstCasing.SelectedIndex = i Then
                txtCasingOD.Text = CStr(CasOD(i + 1))
                txtCasingID.Text = CStr(CasID(i + 1))
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Reads the diameters, halves them to radii in inches, and writes the coefficient to txtHTC
    ''' with four decimals. rt is the wellbore radius, rob and rc are the casing outer and inner
    ''' radii, and ra and rio are the tubing outer and inner radii.
    ''' </summary>
    Private Sub btnCalcHTC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalcHTC.Click

        Dim rc As Double, ra As Double, rob As Double, rt As Double, rio As Double
        Dim pipe As String
        Dim temp2 As Double
        Dim Kann As Double

        Dim style As MsgBoxStyle = MsgBoxStyle.Critical
        Dim title As String = "Please input a value"
        Dim msg As String

        ' The chosen flow type becomes a string that is compared again below, and only index 0
        ' leads to the tubing formula.
        If lstFlowType.SelectedIndex = 0 Then
            pipe = "Tubing Flow"
        Else
            pipe = "Casing Flow"
        End If

        'Wellbore radius
        If Double.TryParse(txtrbw.Text, Shared_Variables.AllNumberStyles, curC, temp2) Then
            ' Checks run in order: wellbore, casing OD, casing ID, then tubing. The first empty or
            ' unreadable box shows a message, gets focus, and stops the calculation. An empty
            ' string or text that does not parse as a number is caught here.
            rt = temp2 / 2
        Else
            msg = "Please input a value for Wellbore Diameter"
            MsgBox(msg, style, title)
            Shared_Variables.ControlSetFocus(txtrbw)
            Exit Sub
        End If

        'Casing Radii.  OD/2 and ID/2
        If Double.TryParse(txtCasingOD.Text, Shared_Variables.AllNumberStyles, curC, temp2) Then
            rob = temp2 / 2
        Else
            msg = "Please input a value for Casing OD"
            MsgBox(msg, style, title)
            Shared_Variables.ControlSetFocus(txtCasingOD)
            Exit Sub
        End If

        If Double.TryParse(txtCasingID.Text, Shared_Variables.AllNumberStyles, curC, temp2) Then
            rc = temp2 / 2
        Else
            msg = "Please input a value for Casing ID"
            MsgBox(msg, style, title)
            Shared_Variables.ControlSetFocus(txtCasingID)
            Exit Sub
        End If

        'If the flow is going through the tubing then solve for tubing OD and ID
        If pipe = "Tubing Flow" Then
            ' Tubing boxes are checked only in tubing flow. Empty or disabled tubing boxes
            ' therefore never block a casing-flow result.
            If Double.TryParse(txtTubingOD.Text, Shared_Variables.AllNumberStyles, curC, temp2) Then
                ra = temp2 / 2
            Else
                msg = "Please input a value for Tubing OD"
                MsgBox(msg, style, title)
                Shared_Variables.ControlSetFocus(txtTubingOD)
                Exit Sub
            End If

            If Double.TryParse(txtTubingID.Text, Shared_Variables.AllNumberStyles, curC, temp2) Then
                rio = temp2 / 2
            Else
                msg = "Please input a value for Tubing ID"
                MsgBox(msg, style, title)
                Shared_Variables.ControlSetFocus(txtTubingID)
                Exit Sub
            End If

            'Annulus thermal conductivity
            If lstAnnFluid.SelectedIndex = 0 Then
                Kann = 0.504 'BTU/hr-ft2-F
            Else
                Kann = 9.192 'BTU/hr-ft2-F
            End If

            ' Adds two resistances in series: ln(rc/ra)/Kann across the annulus and
            ' ln(rt/rob)/96.5 from the casing outside to the wellbore. The sum is inverted and
            ' multiplied by 12/rio, which is one over the tubing inner radius in feet. Example: a
            ' wellbore of 8.5, casing of 7 by 5.969, and tubing of 5.5 by 4.545 with gas give
            ' terms of 0.16236 and 0.00201. The inverse is 6.0838, and 5.2805 times that is about
            ' 32.13. Zero radii, or log terms that sum to zero, give infinity or NaN rather than
            ' an exception.
            txtHTC.Text = Format((12 / rio * (Math.Log(rc / ra) / Kann + Math.Log(rt / rob) / 96.5) ^ (-1)), "0.0000")
        Else
            ' Casing flow keeps only the casing-to-wellbore term and refers it to the casing inner
            ' radius instead. With the wellbore and casing from the example above, 12/2.9845 times
            ' 96.5/0.19416 gives about 1998.
            txtHTC.Text = Format((12 / rc * (Math.Log(rt / rob) / 96.5) ^ (-1)), "0.0000")
        End If

    End Sub
End Class
