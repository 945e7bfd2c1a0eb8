' Loads a fixed single-well example into the form's shared state and rebuilds every list,
' checklist and chart series from it when the ribbon button is clicked. The handler resets the
' document and sets the units, then fills the shared arrays: names and styles directly, and
' per-point, layer, fluid and log values by splitting comma-separated strings and parsing them
' into indexed arrays. It then empties the display controls and recreates series in chartMain,
' chartExcess, chartMobility and ChartLog. Helper routines such as Series_AddXY, Display_PVT_Data
' and Display_Log_Data are called only after the arrays and series of their kind are in place.
' Each fluid gradient line gets end depths derived from a reference depth, three pressures and a
' gradient, and a stored intersect point is plotted with its label.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' Order matters throughout. Every shared array is filled before any control is cleared or any
    ''' series is created. Well, layer, fluid and log arrays are indexed from 1, so slot 0 of each
    ''' is never written.
    ''' </summary>
    Private Sub RibbonButtonLoadExample_Click(sender As Object, e As EventArgs) Handles RibbonButtonLoadExample.Click

        ' Called before any example value is set, so the assignments below overwrite whatever
        ' state it leaves behind rather than the other way round.
        FileNew()

        ' Staging strings hold one comma-separated list per well and are indexed from 1 to match
        ' the well arrays. Each list must hold at least NoPoints_PD entries, in the same point
        ' order across all eleven lists, because the parse loop reads entry k of every list for
        ' point k.
        Dim AllChecked(1) As String
        Dim AllTestNo(1) As String
        Dim AllDepthMD(1) As String
        Dim AllDepth(1) As String
        Dim AllPressure(1) As String
        Dim AllHBPressure(1) As String
        Dim AllHAPressure(1) As String
        Dim AllMobility(1) As String
        Dim AllTemperature(1) As String
        Dim AllToolTime(1) As String
        Dim AllComment(1) As String

        ' DepthLayer holds one list of layer depths per well. PressureLayer and PVTData hold one
        ' list per fluid, sized for the three fluids here, and the field layout of PVTData depends
        ' on the fluid type picked in the parse loop.
        Dim DepthLayer(1) As String
        Dim PressureLayer(3) As String
        Dim PVTData(3) As String

        ' Depths and values are paired by position: entry k of the depth list and entry k of the
        ' value list become one log sample.
        Dim AllLogDepthPoints(1) As String
        Dim AllLogDepthPointValue(1) As String

        Dim index As Integer
        Dim index2 As Integer

        ' Scratch arrays for the Split results. n1 and n4 are reused again for layer, fluid and
        ' log parsing after the point loop.
        Dim n1 As String()
        Dim n2 As String()
        Dim n3 As String()
        Dim n4 As String()
        Dim n5 As String()
        Dim n6 As String()
        Dim n7 As String()
        Dim n8 As String()
        Dim n9 As String()
        Dim n10 As String()
        Dim n11 As String()

        ' Selects the TVDSS depth option, and the checkbox is set to match so the control and the
        ' shared flag agree.
        TVDSS = 1

        chkTVDSS.Checked = True

        ' Unit code 0 is used for depth, pressure and temperature, and each combo box is set from
        ' the shared value so the two agree. With DepthUnits and PressureUnits at 0, the
        ' conversion branches in the fluid series loop are skipped and the example values are used
        ' exactly as given.
        DepthUnits = 0
        cboUnitsDepth.SelectedIndex = DepthUnits

        PressureUnits = 0
        cboUnitsPressure.SelectedIndex = PressureUnits

        TemperatureUnits = 0
        cboUnitsTemperature.SelectedIndex = TemperatureUnits
        '-----------------------------------------------------------------------
        'Pressure / Depth data
        'Well A 

        NoWells = 1
        ' These counts bound every parse and series loop below. None may exceed the number of
        ' entries supplied in the matching staging strings or name arrays, or the loops index past
        ' the end.
        NoLayers = 5
        NoPVTFluids = 3

        NoLogs = 1

        NoIntersects = 1

        'well name
        WellName(1) = "Well A"
        ' ParseExact with the invariant culture makes the month abbreviation parse the same way
        ' under any machine locale.
        WellDate(1) = Date.ParseExact("26 Jun 1990", "dd MMM yyyy", System.Globalization.CultureInfo.InvariantCulture)

        ' Point count for well 1. It matches the 25 entries in each per-point staging string
        ' below, which the parse loop relies on.
        NoPoints_PD(1) = 25
        ' The quoted number is converted to an Integer under late conversion before Color.FromArgb
        ' receives it. Every colour string below works the same way.
        WellSeriesMarkerColor(1) = Color.FromArgb("-16728065")
        WellSeriesMarkerStyle(1) = DataVisualization.Charting.MarkerStyle.Diamond
        WellSeriesMarkerSize(1) = 10

        LayerName(1) = "Layer A"
        LayerName(2) = "Layer B"
        LayerName(3) = "Layer C"
        LayerName(4) = "Layer D"
        LayerName(5) = "Layer E"

        ' Layer styles are indexed by layer only, so every well's copy of a given layer shares one
        ' colour, dash style and width.
        LayerSeriesLineColor(1) = Color.FromArgb("-9807155")
        LayerSeriesLineColor(2) = Color.FromArgb("-8388608")
        LayerSeriesLineColor(3) = Color.FromArgb("-7114533")
        LayerSeriesLineColor(4) = Color.FromArgb("-40121")
        LayerSeriesLineColor(5) = Color.FromArgb("-16751616")

        LayerSeriesLineStyle(1) = DataVisualization.Charting.ChartDashStyle.Solid
        LayerSeriesLineStyle(2) = DataVisualization.Charting.ChartDashStyle.Solid
        LayerSeriesLineStyle(3) = DataVisualization.Charting.ChartDashStyle.Solid
        LayerSeriesLineStyle(4) = DataVisualization.Charting.ChartDashStyle.Solid
        LayerSeriesLineStyle(5) = DataVisualization.Charting.ChartDashStyle.Solid

        LayerSeriesLineSize(1) = 2
        LayerSeriesLineSize(2) = 2
        LayerSeriesLineSize(3) = 2
        LayerSeriesLineSize(4) = 2
        LayerSeriesLineSize(5) = 2

        ' Fluid names start with the well name, so lists and legends show which well each fluid
        ' belongs to.
        PVTName(1) = WellName(1) & " Gas"
        PVTName(2) = WellName(1) & " Oil"
        PVTName(3) = WellName(1) & " Water"
        For index = 1 To NoPVTFluids
            ' The index is concatenated in front of the name: 1 and "Well A Gas" give "1Well A
            ' Gas". These strings are the keys under which the fluid series are added to the
            ' charts and looked up again.
            PVTSeriesName(index) = index & (PVTName(index))
        Next

        PVTWell(1) = 1
        PVTWell(2) = 1
        PVTWell(3) = 1

        ' PVTType picks the branch of the fluid parse loop that reads the matching PressureLayer
        ' and PVTData strings, so each value must equal one of the compared type strings exactly.
        PVTType(1) = "Gas"
        PVTType(2) = "Oil"
        PVTType(3) = "Water"

        PVTSeriesLineColor(1) = Color.FromArgb("-65536")
        PVTSeriesLineColor(2) = Color.FromArgb("-16744448")
        PVTSeriesLineColor(3) = Color.FromArgb("-16777011")

        PVTSeriesLineStyle(1) = DataVisualization.Charting.ChartDashStyle.Solid
        PVTSeriesLineStyle(2) = DataVisualization.Charting.ChartDashStyle.Solid
        PVTSeriesLineStyle(3) = DataVisualization.Charting.ChartDashStyle.Solid

        PVTSeriesLineSize(1) = 2
        PVTSeriesLineSize(2) = 2
        PVTSeriesLineSize(3) = 2

        LogName(1) = WellName(1) & " GR"
        LogWell(1) = 1

        ' LogSeriesName is assigned again from LogName and LogWell inside the log loop before any
        ' series is created, so the chart key comes from that later assignment.
        LogSeriesName(1) = 1 & LogWell(1)

        ' 725 samples: the depth list runs from 7394 to 7756 in 0.5 steps, so (7756 - 7394) / 0.5
        ' + 1 = 725. The value list must hold at least as many entries.
        NoPoints_Logs(1) = 725

        LogSeriesLineColor(1) = Color.FromArgb("-5103070")
        LogSeriesLineStyle(1) = DataVisualization.Charting.ChartDashStyle.Solid
        LogSeriesLineSize(1) = 2

        IntersectName(1) = WellName(1) & " Gas" & " and " & WellName(1) & " Oil"

        ' The label repeats XInter and YInter rounded to four decimals. It is shown on the plotted
        ' point and is never recomputed from them.
        IntersectLabel(1) = "2840.9326 psi 7497.0155 feet"

        ' This point lies on both the gas and the oil gradient lines computed later. Gas: 7405 +
        ' (2840.9326 - 2833.258) / 0.083406 ≈ 7405 + 92.0 = 7497.0 ft. Oil: 7522 + (2840.9326 -
        ' 2848.428) / 0.3 ≈ 7522 - 25.0 = 7497.0 ft.
        XInter(1) = 2840.93264143808
        YInter(1) = 7497.01545977603

        IntersectSeriesMarkerColor(1) = Color.FromArgb("-16777216")
        IntersectSeriesMarkerStyle(1) = DataVisualization.Charting.MarkerStyle.Cross
        IntersectSeriesMarkerSize(1) = 20

        ' Every point is marked checked. The parse loop treats any entry that, after trimming, is
        ' not "True" as unchecked.
        AllChecked(1) = "True, True, True, True, True, True, True, True, True, True, True, True, True, True, True, True, True, True, True, True, True, True, True, True, True"
        ' Test numbers run from 25 down to 1 while depths increase, so TestNo keeps its own
        ' numbering and is not the array position.
        AllTestNo(1) = "25, 24, 23, 22, 21, 20, 19, 18, 17, 16, 15, 14, 13, 12, 11, 10, 9, 8, 7, 6, 5, 4, 3, 2, 1"
        AllDepthMD(1) = "10034, 10047.24, 10065.04, 10083, 10104.52, 10120.53, 10133.23, 10147.23, 10162.56, 10181.64, 10198.53, 10213.18, 10235.43, 10254.21, 10270.71, 10291.3, 10308.27, 10321.52, 10337.67, 10358.18, 10381.81, 10408.68, 10427.39, 10458.18, 10492.55"
        AllDepth(1) = "7393, 7405, 7421, 7437, 7456, 7470, 7481, 7493, 7506, 7522, 7536, 7548, 7566, 7581, 7594, 7610, 7623, 7633, 7645, 7660, 7677, 7696, 7709, 7730, 7753"
        AllPressure(1) = "2832.25, 2833.258, 2834.3556, 2835.9108, 2837.29, 2838.5948, 2839.0788, 2840.25, 2844.345, 2848.428, 2853.15, 2855.43, 2863.683, 2864.802, 2870.55, 2873.244, 2879.25, 2883.885, 2888.655, 2895.9, 2902.092, 2913.0855, 2917.176, 2927.4, 2937.165"
        AllHBPressure(1) = "3257.23, 3261.12, 3266.87, 3276.34, 3281, 3287.93, 3294.23, 3300.67, 3305.74, 3312.1, 3316.15, 3325.63, 3333.83, 3336.46, 3344.24, 3352.38, 3357.69, 3363.15, 3366.3, 3374.82, 3380.01, 3387.33, 3394.22, 3401.76, 3411.55"
        AllHAPressure(1) = "3261.14, 3263.43, 3270.7, 3277.92, 3282.56, 3288.64, 3298.14, 3304.21, 3310.02, 3316.42, 3319.72, 3327.68, 3334.09, 3338.67, 3346.81, 3355.72, 3357.96, 3367.44, 3371.02, 3376.25, 3383.65, 3388.24, 3397.89, 3405.37, 3415.29"
        AllMobility(1) = "98.6, 120.8, 197.7, 206.9, 211.5, 10.6, 107.8, 156.1, 146.8, 62.9, 115.8, 163.5, 117, 136.6, 222.9, 118.8, 15, 25.8, 73.5, 54, 139.1, 135.3, 32, 54.8, 160.7"
        AllTemperature(1) = "178.7, 179, 179.4, 179.9, 180.4, 180.8, 181.1, 181.4, 181.7, 182.2, 182.5, 182.9, 183.3, 183.7, 184.1, 184.5, 184.9, 185.1, 185.5, 185.9, 186.3, 186.8, 187.2, 187.7, 188.4"
        AllToolTime(1) = "320, 262, 160, 153, 149, 2980, 293, 202, 215, 502, 273, 193, 270, 231, 142, 266, 2106, 1224, 430, 585, 227, 233, 987, 576, 197"
        ' Comments are split on commas like every other list. A comment that itself contains a
        ' comma would shift every later comment onto the next point.
        AllComment(1) = "Pre sampling data, 20 cc drawdown good test, 20 cc drawdown good test, 20 cc drawdown good test, 20 cc drawdown good test, 20 cc drawdown good test, 20 cc drawdown good test, 20 cc drawdown good test, 20 cc drawdown good test, Pre sampling data, 20 cc drawdown good test, 20 cc drawdown good test, 20 cc drawdown good test, 20 cc drawdown good test, 20 cc drawdown good test, 20 cc drawdown good test, 20 cc drawdown good test, 20 cc drawdown good test, 20 cc drawdown good test, Pre sampling data, 20 cc drawdown good test, 20 cc drawdown good test, 20 cc drawdown good test, 20 cc drawdown good test, 20 cc drawdown good test"

        ' Five depths for the five layers, read in order into LDepth(well, layer).
        DepthLayer(1) = "7394, 7464, 7511, 7579, 7756"
        ' Layout shared by all fluid types: reference depth first, then three pressures. The line
        ' passes through the middle pressure at the reference depth, and the other two pressures
        ' set the ends of the drawn line.
        PressureLayer(1) = "7405, 2831.87264781021, 2833.258, 2846.62529591868"
        ' Gas layout: 19 fields, read in the Gas branch into GasGrav through Zfact. The gradient
        ' is the third field, and only the gradient feeds the line calculation in this handler.
        PVTData(1) = "0.781273751237041, 201.48, 0.083406, 72, 15, 7, 4, 2, 0, 0, 0, 0, 0, 0, 0, 175, 4.27508635041597, 1.50703841903379, 0.78335002125309"
        PressureLayer(2) = "7522, 2832.25, 2848.428, 2898.68103815951"
        ' Oil layout: 9 fields read in the Oil branch. The last field is the oil gradient used for
        ' the line.
        PVTData(2) = "30.0000904957522, 54.6987306501548, 0.876160499759731, 0.78, 0.059514, 341.63, 1.35, 43.1999797971469, 0.299999859702409"
        PressureLayer(3) = "7660, 2832.25, 2895.9, 2937.165"
        ' Water layout: 4 fields, read in the Water branch. The last field is the gradient used
        ' for the line.
        PVTData(3) = "178, 9.5, 64.9347345162267, 0.450935656362686"

        AllLogDepthPoints(1) = "7394, 7394.5, 7395, 7395.5, 7396, 7396.5, 7397, 7397.5, 7398, 7398.5, 7399, 7399.5, 7400, 7400.5, 7401, 7401.5, 7402, 7402.5, 7403, 7403.5, 7404, 7404.5, 7405, 7405.5, 7406, 7406.5, 7407, 7407.5, 7408, 7408.5, 7409, 7409.5, 7410, 7410.5, 7411, 7411.5, 7412, 7412.5, 7413, 7413.5, 7414, 7414.5, 7415, 7415.5, 7416, 7416.5, 7417, 7417.5, 7418, 7418.5, 7419, 7419.5, 7420, 7420.5, 7421, 7421.5, 7422, 7422.5, 7423, 7423.5, 7424, 7424.5, 7425, 7425.5, 7426, 7426.5, 7427, 7427.5, 7428, 7428.5, 7429, 7429.5, 7430, 7430.5, 7431, 7431.5, 7432, 7432.5, 7433, 7433.5, 7434, 7434.5, 7435, 7435.5, 7436, 7436.5, 7437, 7437.5, 7438, 7438.5, 7439, 7439.5, 7440, 7440.5, 7441, 7441.5, 7442, 7442.5, 7443, 7443.5, 7444, 7444.5, 7445, 7445.5, 7446, 7446.5, 7447, 7447.5, 7448, 7448.5, 7449, 7449.5, 7450, 7450.5, 7451, 7451.5, 7452, 7452.5, 7453, 7453.5, 7454, 7454.5, 7455, 7455.5, 7456, 7456.5, 7457, 7457.5, 7458, 7458.5, 7459, 7459.5, 7460, 7460.5, 7461, 7461.5, 7462, 7462.5, 7463, 7463.5, 7464, 7464.5, 7465, 7465.5, 7466, 7466.5, 7467, 7467.5, 7468, 7468.5, 7469, 7469.5, 7470, 7470.5, 7471, 7471.5, 7472, 7472.5, 7473, 7473.5, 7474, 7474.5, 7475, 7475.5, 7476, 7476.5, 7477, 7477.5, 7478, 7478.5, 7479, 7479.5, 7480, 7480.5, 7481, 7481.5, 7482, 7482.5, 7483, 7483.5, 7484, 7484.5, 7485, 7485.5, 7486, 7486.5, 7487, 7487.5, 7488, 7488.5, 7489, 7489.5, 7490, 7490.5, 7491, 7491.5, 7492, 7492.5, 7493, 7493.5, 7494, 7494.5, 7495, 7495.5, 7496, 7496.5, 7497, 7497.5, 7498, 7498.5, 7499, 7499.5, 7500, 7500.5, 7501, 7501.5, 7502, 7502.5, 7503, 7503.5, 7504, 7504.5, 7505, 7505.5, 7506, 7506.5, 7507, 7507.5, 7508, 7508.5, 7509, 7509.5, 7510, 7510.5, 7511, 7511.5, 7512, 7512.5, 7513, 7513.5, 7514, 7514.5, 7515, 7515.5, 7516, 7516.5, 7517, 7517.5, 7518, 7518.5, 7519, 7519.5, 7520, 7520.5, 7521, 7521.5, 7522, 7522.5, 7523, 7523.5, 7524, 7524.5, 7525, 7525.5, 7526, 7526.5, 7527, 7527.5, 7528, 7528.5, 7529, 7529.5, 7530, 7530.5, 7531, 7531.5, 7532, 7532.5, 7533, 7533.5, 7534, 7534.5, 7535, 7535.5, 7536, 7536.5, 7537, 7537.5, 7538, 7538.5, 7539, 7539.5, 7540, 7540.5, 7541, 7541.5, 7542, 7542.5, 7543, 7543.5, 7544, 7544.5, 7545, 7545.5, 7546, 7546.5, 7547, 7547.5, 7548, 7548.5, 7549, 7549.5, 7550, 7550.5, 7551, 7551.5, 7552, 7552.5, 7553, 7553.5, 7554, 7554.5, 7555, 7555.5, 7556, 7556.5, 7557, 7557.5, 7558, 7558.5, 7559, 7559.5, 7560, 7560.5, 7561, 7561.5, 7562, 7562.5, 7563, 7563.5, 7564, 7564.5, 7565, 7565.5, 7566, 7566.5, 7567, 7567.5, 7568, 7568.5, 7569, 7569.5, 7570, 7570.5, 7571, 7571.5, 7572, 7572.5, 7573, 7573.5, 7574, 7574.5, 7575, 7575.5, 7576, 7576.5, 7577, 7577.5, 7578, 7578.5, 7579, 7579.5, 7580, 7580.5, 7581, 7581.5, 7582, 7582.5, 7583, 7583.5, 7584, 7584.5, 7585, 7585.5, 7586, 7586.5, 7587, 7587.5, 7588, 7588.5, 7589, 7589.5, 7590, 7590.5, 7591, 7591.5, 7592, 7592.5, 7593, 7593.5, 7594, 7594.5, 7595, 7595.5, 7596, 7596.5, 7597, 7597.5, 7598, 7598.5, 7599, 7599.5, 7600, 7600.5, 7601, 7601.5, 7602, 7602.5, 7603, 7603.5, 7604, 7604.5, 7605, 7605.5, 7606, 7606.5, 7607, 7607.5, 7608, 7608.5, 7609, 7609.5, 7610, 7610.5, 7611, 7611.5, 7612, 7612.5, 7613, 7613.5, 7614, 7614.5, 7615, 7615.5, 7616, 7616.5, 7617, 7617.5, 7618, 7618.5, 7619, 7619.5, 7620, 7620.5, 7621, 7621.5, 7622, 7622.5, 7623, 7623.5, 7624, 7624.5, 7625, 7625.5, 7626, 7626.5, 7627, 7627.5, 7628, 7628.5, 7629, 7629.5, 7630, 7630.5, 7631, 7631.5, 7632, 7632.5, 7633, 7633.5, 7634, 7634.5, 7635, 7635.5, 7636, 7636.5, 7637, 7637.5, 7638, 7638.5, 7639, 7639.5, 7640, 7640.5, 7641, 7641.5, 7642, 7642.5, 7643, 7643.5, 7644, 7644.5, 7645, 7645.5, 7646, 7646.5, 7647, 7647.5, 7648, 7648.5, 7649, 7649.5, 7650, 7650.5, 7651, 7651.5, 7652, 7652.5, 7653, 7653.5, 7654, 7654.5, 7655, 7655.5, 7656, 7656.5, 7657, 7657.5, 7658, 7658.5, 7659, 7659.5, 7660, 7660.5, 7661, 7661.5, 7662, 7662.5, 7663, 7663.5, 7664, 7664.5, 7665, 7665.5, 7666, 7666.5, 7667, 7667.5, 7668, 7668.5, 7669, 7669.5, 7670, 7670.5, 7671, 7671.5, 7672, 7672.5, 7673, 7673.5, 7674, 7674.5, 7675, 7675.5, 7676, 7676.5, 7677, 7677.5, 7678, 7678.5, 7679, 7679.5, 7680, 7680.5, 7681, 7681.5, 7682, 7682.5, 7683, 7683.5, 7684, 7684.5, 7685, 7685.5, 7686, 7686.5, 7687, 7687.5, 7688, 7688.5, 7689, 7689.5, 7690, 7690.5, 7691, 7691.5, 7692, 7692.5, 7693, 7693.5, 7694, 7694.5, 7695, 7695.5, 7696, 7696.5, 7697, 7697.5, 7698, 7698.5, 7699, 7699.5, 7700, 7700.5, 7701, 7701.5, 7702, 7702.5, 7703, 7703.5, 7704, 7704.5, 7705, 7705.5, 7706, 7706.5, 7707, 7707.5, 7708, 7708.5, 7709, 7709.5, 7710, 7710.5, 7711, 7711.5, 7712, 7712.5, 7713, 7713.5, 7714, 7714.5, 7715, 7715.5, 7716, 7716.5, 7717, 7717.5, 7718, 7718.5, 7719, 7719.5, 7720, 7720.5, 7721, 7721.5, 7722, 7722.5, 7723, 7723.5, 7724, 7724.5, 7725, 7725.5, 7726, 7726.5, 7727, 7727.5, 7728, 7728.5, 7729, 7729.5, 7730, 7730.5, 7731, 7731.5, 7732, 7732.5, 7733, 7733.5, 7734, 7734.5, 7735, 7735.5, 7736, 7736.5, 7737, 7737.5, 7738, 7738.5, 7739, 7739.5, 7740, 7740.5, 7741, 7741.5, 7742, 7742.5, 7743, 7743.5, 7744, 7744.5, 7745, 7745.5, 7746, 7746.5, 7747, 7747.5, 7748, 7748.5, 7749, 7749.5, 7750, 7750.5, 7751, 7751.5, 7752, 7752.5, 7753, 7753.5, 7754, 7754.5, 7755, 7755.5, 7756"
        AllLogDepthPointValue(1) = "60, 52.5, 50, 57.5, 60, 52.5, 50, 57.5, 61.8, 54.3, 57.5, 60, 52.5, 50, 57.5, 60, 52.5, 50, 57.5, 60, 52.5, 50, 57.5, 60, 52.5, 50, 57.5, 65.025, 65.075, 66.675, 69.825, 73.85, 78.75, 77.325, 69.575, 69.4, 76.8, 80.775, 81.325, 80.8, 79.2, 75.575, 69.925, 69.4, 74, 73.45, 67.75, 65.075, 65.425, 67, 69.8, 69.775, 66.925, 63.35, 59.05, 62.325, 73.175, 72.7, 60.9, 52.5, 50, 57.5, 60, 52.5, 50, 57.5, 60, 52.5, 50, 57.5, 60.8, 61.525, 71.375, 77.225, 79.075, 75.975, 67.925, 62.25, 58.95, 61.75, 70.65, 77.275, 81.625, 78.575, 68.125, 66.375, 73.325, 77.075, 77.625, 77.5, 76.7, 78.175, 81.925, 81.925, 78.175, 72.325, 64.375, 61.9, 64.9, 66.6, 67, 66.425, 64.875, 59.55, 52.5, 50, 57.5, 60, 52.5, 50, 57.5, 60, 52.5, 50, 57.5, 69.85, 79.55, 83.325, 81.175, 77.775, 73.125, 70.05, 68.55, 70.425, 75.675, 76.175, 71.925, 68.9, 67.1, 66.3, 66.5, 67.475, 69.225, 82.55, 92.5, 95, 110, 110, 105, 100, 105, 110, 82.5, 64.15, 62.475, 60.825, 62.925, 68.775, 73.275, 76.425, 73.25, 63.75, 61.55, 66.65, 68.475, 67.025, 65.95, 65.25, 66.3, 69.1, 70.25, 69.75, 66.925, 61.775, 62.075, 67.825, 66.775, 58.925, 62.425, 77.275, 78.65, 66.55, 64.125, 71.375, 71.55, 64.65, 60.775, 59.925, 61.05, 64.15, 66.025, 66.675, 65.425, 62.275, 63.325, 68.575, 67.775, 60.925, 62.525, 72.575, 72.925, 63.575, 59.225, 59.875, 60.475, 61.025, 59.875, 57.025, 62.525, 76.375, 80.2, 74, 73.625, 79.075, 77.95, 70.25, 65.95, 65.05, 65.825, 68.275, 67.75, 64.25, 65.15, 70.45, 72.375, 70.925, 71.675, 74.625, 74.8, 72.2, 73.35, 78.25, 74.7, 62.7, 59.5, 65.1, 69.95, 74.05, 76.775, 78.125, 86.6, 102.2, 122.5, 130, 135, 150, 132.5, 85.35, 59.475, 57.025, 57.725, 61.575, 62.425, 60.275, 60.725, 63.775, 64.05, 61.55, 59.075, 56.625, 61.55, 73.85, 74.75, 64.25, 63.55, 72.65, 73.3, 65.5, 63.65, 67.75, 69.675, 69.425, 71, 74.4, 74.825, 72.275, 83, 97.5, 105, 120, 120, 120, 120, 120, 120, 92.5, 76.45, 79.35, 79.425, 76.675, 72.775, 67.725, 66.7, 66.8, 60.4, 65.1, 69.95, 61.5, 64.65, 76.65, 70.55, 71, 78.7, 77.75, 80.725, 80.375, 75.725, 66.775, 66.05, 73.55, 75.25, 71.15, 72.375, 78.925, 75.55, 62.25, 56.475, 58.225, 59.95, 61.65, 62.9, 63.7, 62.775, 60.125, 61.5, 66.9, 75.95, 88.65, 92.5, 95, 110, 110, 105, 100, 105, 110, 82.5, 72.5, 77.425, 72.275, 69.2, 68.2, 66.125, 62.975, 65.775, 74.525, 77.525, 74.775, 70.4, 64.4, 64.425, 70.475, 69.45, 61.35, 62.5, 72.9, 77.725, 76.975, 77.1, 78.1, 68.55, 70.7, 81.7, 69.85, 66.75, 75, 75.4, 67.65, 63, 68.75, 74.25, 75.05, 78.725, 89.575, 92.5, 95, 110, 110, 105, 100, 105, 110, 82.5, 68.7, 70.275, 66.025, 68.125, 76.575, 78.275, 73.225, 70.125, 68.975, 67.35, 65.25, 66.675, 71.625, 72.025, 67.875, 65.125, 63.775, 68.5, 79.3, 79.125, 67.975, 63.625, 66.075, 69.775, 74.725, 77.2, 77.2, 75.05, 70.75, 71.85, 78.35, 77.475, 69.225, 66.175, 68.325, 70.575, 72.925, 72.4, 69, 68.55, 71.05, 69.1, 62.7, 62.225, 67.675, 76.6, 74.05, 66.05, 71.5, 73.9, 77.55, 70.85, 71.3, 79.7, 70.85, 66.15, 74.35, 76.15, 69.975, 71.525, 68.7, 61.5, 60.9, 66.9, 73.525, 80.775, 79.775, 70.525, 69.275, 76.025, 73.6, 62, 60.15, 68.05, 74.75, 80.25, 78.925, 70.775, 65.8, 64, 63.1, 63.1, 61.8, 59.2, 60.475, 65.625, 65.35, 59.65, 59.575, 65.125, 69.725, 73.375, 73.35, 69.65, 65.9, 62.1, 61.675, 64.625, 70.4, 79, 82.825, 81.875, 78.575, 72.925, 70.05, 69.95, 73.5, 80.7, 83.375, 81.525, 79.3, 76.7, 71.85, 64.75, 59.7, 61.1, 71.6, 75.4, 72.45, 73.5, 72.35, 70.3, 69.15, 76.65, 82.65, 69.8, 62, 68.2, 74.05, 79.55, 81.5, 79.9, 74.5, 65.3, 66.25, 77.35, 78.975, 71.125, 68.075, 69.825, 70, 68.6, 71.625, 79.075, 83.225, 84.075, 80.375, 72.125, 67.05, 65.15, 69.4, 79.8, 84.6, 83.8, 78.075, 67.425, 63.75, 67.05, 70.125, 72.975, 69.6, 60, 59.775, 68.925, 74.325, 75.975, 77.8, 79.8, 75.375, 64.525, 61.775, 67.125, 68.675, 66.425, 66.475, 68.825, 73.575, 80.725, 79.45, 69.75, 65.575, 66.925, 71.25, 76.9, 72.15, 72.15, 75, 64.2, 57, 69.5, 70.6, 70.15, 72, 62.5, 62.375, 62.325, 64.575, 69.125, 73.35, 77.25, 75.625, 68.475, 68.65, 76.15, 77.15, 71.65, 66.4, 61.4, 58.625, 58.075, 59.25, 62.15, 67.05, 73.95, 77.65, 78.15, 77.3, 75.1, 71.975, 67.925, 68.025, 72.275, 73.8, 72.6, 74.95, 80.85, 82.175, 78.925, 78.8, 81.8, 79.575, 72.125, 70.575, 74.925, 76.95, 76.65, 78.125, 81.375, 80.625, 75.875, 70.375, 64.125, 62.975, 66.925, 69.675, 71.225, 69.925, 65.775, 62.3, 59.5, 57.65, 60.3, 72.75, 83.15, 79.55, 73.2, 75.25, 81.3, 78.2, 78.65, 81.5, 69.5, 63.95, 70.85, 71.125, 64.775, 60.875, 59.425, 59.725, 61.775, 62.575, 62.125, 60.9, 58.9, 58.7, 60.3, 65.8, 75.2, 80.675, 82.225, 79.575, 72.725, 66.55, 61.05, 61.675, 68.425, 68.7, 62.5, 59.55, 59.85, 64.275, 72.825, 77.775, 79.125, 74.45, 63.75, 59.925, 62.975, 67.15, 72.45, 73.55, 70.45, 69, 69.2, 67.675, 64.425, 61.55, 59.05, 58.75, 60.65, 63.325, 66.775, 69.375, 71.125, 71.55, 70.65, 67.7, 62.7, 62.1, 73.15, 72, 71.6, 77.8, 73.5, 70.6, 68.4, 68.3, 74.3, 82.35, 82, 77.75, 73.65, 71.8, 72.2, 71.65, 70.15, 68.7, 67.3, 63.925, 58.575, 61.475, 72.625, 76.5, 73.1, 71.175, 70.725, 72.5, 76.5, 76.75, 73.25, 74.875, 81.625"

        ' For each well with points, the eleven lists are split once. Entry k - 1 of each split
        ' result then goes to slot k of the 2-D arrays, because Split returns 0-based arrays while
        ' points are numbered from 1.
        For index = 1 To NoWells

            ' A well with zero points is skipped entirely, leaving its point arrays untouched.
            If (NoPoints_PD(index) > 0) Then

                n1 = Nothing
                n4 = Nothing
                n5 = Nothing
                n6 = Nothing
                n7 = Nothing
                n8 = Nothing
                n9 = Nothing
                n10 = Nothing
                n11 = Nothing
                n2 = Nothing
                n3 = Nothing

                ' Splitting on a single comma leaves the space that follows each comma at the
                ' start of the next entry. Val skips leading blanks and the text fields are
                ' trimmed, so the spaces do no harm.
                n1 = AllChecked(index).Split(New [Char]() {CType(",", Char)})
                n4 = AllTestNo(index).Split(New [Char]() {CType(",", Char)})
                n5 = AllDepthMD(index).Split(New [Char]() {CType(",", Char)})
                n6 = AllDepth(index).Split(New [Char]() {CType(",", Char)})
                n7 = AllPressure(index).Split(New [Char]() {CType(",", Char)})
                n8 = AllHBPressure(index).Split(New [Char]() {CType(",", Char)})
                n9 = AllHAPressure(index).Split(New [Char]() {CType(",", Char)})
                n10 = AllMobility(index).Split(New [Char]() {CType(",", Char)})
                n11 = AllTemperature(index).Split(New [Char]() {CType(",", Char)})
                n2 = AllToolTime(index).Split(New [Char]() {CType(",", Char)})
                n3 = AllComment(index).Split(New [Char]() {CType(",", Char)})

                'loop round all data points of the well

                For index2 = 1 To NoPoints_PD(index)

                    ' Trim is needed because every entry after the first begins with a space, and
                    ' an untrimmed " True" would not match.
                    If (Trim(n1(index2 - 1)) = "True") Then
                        Checked(index, index2) = True
                    Else
                        Checked(index, index2) = False
                    End If

                    ' Val parses the leading number and returns 0 for text it cannot read, instead
                    ' of throwing, so a malformed entry silently becomes 0. Val always treats a
                    ' period as the decimal separator, whatever the culture.
                    TestNo(index, index2) = Val(n4(index2 - 1))
                    DepthMD(index, index2) = Val(n5(index2 - 1))
                    Depth(index, index2) = Val(n6(index2 - 1))
                    Pressure(index, index2) = Val(n7(index2 - 1))
                    HBPressure(index, index2) = Val(n8(index2 - 1))
                    HAPressure(index, index2) = Val(n9(index2 - 1))
                    Mobility(index, index2) = Val(n10(index2 - 1))
                    Temperature(index, index2) = Val(n11(index2 - 1))
                    ToolTime(index, index2) = Val(n2(index2 - 1))
                    ' The comment text is kept as a string and trimmed of the space left by the
                    ' split.
                    PDComment(index, index2) = Trim(n3(index2 - 1))

                Next

            End If

        Next

        'Load up Layer depths
        For index = 1 To NoWells
            n1 = Nothing
            ' Layer k takes the k-th depth. A list with fewer than NoLayers entries throws
            ' IndexOutOfRangeException in the inner loop.
            n1 = DepthLayer(index).Split(New [Char]() {CType(",", Char)})
            For index2 = 1 To NoLayers
                LDepth(index, index2) = Val(n1(index2 - 1))
            Next
        Next

        ' Each fluid's two strings are parsed by the branch that matches its type. A type that
        ' matches none of the four branches leaves its depth, pressures and WellPVTGradient unset
        ' for the line calculation in the fluid series loop.
        For index = 1 To NoPVTFluids
            'Load up PVT data

            If (PVTType(index) = "Gas") Then
                n1 = Nothing
                n1 = PressureLayer(index).Split(New [Char]() {CType(",", Char)})

                ' Only the middle depth slot is read from the data. Slots 1 and 3 are derived
                ' later from it, the pressures and the gradient.
                DepthPVT(index, 2) = Val(n1(0))
                PressurePVT(index, 1) = Val(n1(1))
                PressurePVT(index, 2) = Val(n1(2))
                PressurePVT(index, 3) = Val(n1(3))

                n1 = Nothing
                n1 = PVTData(index).Split(New [Char]() {CType(",", Char)})
                ' Fields are positional, so the order of values in the Gas PVTData string must
                ' match this sequence exactly.
                GasGrav(index) = Val(n1(0))
                GasExp(index) = Val(n1(1))
                GasGradient(index) = Val(n1(2))
                COne(index) = Val(n1(3))
                C2(index) = Val(n1(4))
                C3(index) = Val(n1(5))
                C4(index) = Val(n1(6))
                iC4(index) = Val(n1(7))
                C5(index) = Val(n1(8))
                iC5(index) = Val(n1(9))
                C6(index) = Val(n1(10))
                C7(index) = Val(n1(11))
                H2S(index) = Val(n1(12))
                CO2(index) = Val(n1(13))
                N2(index) = Val(n1(14))
                TempPVT(index) = Val(n1(15))
                PsPr(index) = Val(n1(16))
                PsTr(index) = Val(n1(17))
                Zfact(index) = Val(n1(18))

                ' WellPVTGradient is the single gradient the line calculation uses, whatever the
                ' fluid type. Each branch copies its own gradient into it.
                WellPVTGradient(index) = GasGradient(index)

            ElseIf (PVTType(index) = "Oil") Then
                n1 = Nothing
                n1 = PressureLayer(index).Split(New [Char]() {CType(",", Char)})

                DepthPVT(index, 2) = Val(n1(0))
                PressurePVT(index, 1) = Val(n1(1))
                PressurePVT(index, 2) = Val(n1(2))
                PressurePVT(index, 3) = Val(n1(3))

                n1 = Nothing
                n1 = PVTData(index).Split(New [Char]() {CType(",", Char)})
                APIGravity(index) = Val(n1(0))
                OilDensSC(index) = Val(n1(1))
                OilSG(index) = Val(n1(2))
                GasGravityO(index) = Val(n1(3))
                GasDensSC(index) = Val(n1(4))
                RsRFT(index) = Val(n1(5))
                BoRFT(index) = Val(n1(6))
                OilDensRC(index) = Val(n1(7))
                OilGradient(index) = Val(n1(8))

                WellPVTGradient(index) = OilGradient(index)

            ElseIf (PVTType(index) = "Water") Then
                n1 = Nothing
                n1 = PressureLayer(index).Split(New [Char]() {CType(",", Char)})

                DepthPVT(index, 2) = Val(n1(0))
                PressurePVT(index, 1) = Val(n1(1))
                PressurePVT(index, 2) = Val(n1(2))
                PressurePVT(index, 3) = Val(n1(3))

                n1 = Nothing
                n1 = PVTData(index).Split(New [Char]() {CType(",", Char)})
                TempPVT(index) = Val(n1(0))
                Salinity(index) = Val(n1(1))
                WaterDensRC(index) = Val(n1(2))
                WaterGradient(index) = Val(n1(3))

                WellPVTGradient(index) = WaterGradient(index)

            ElseIf (PVTType(index) = "Hydrostatic") Then
                n1 = Nothing
                n1 = PressureLayer(index).Split(New [Char]() {CType(",", Char)})

                DepthPVT(index, 2) = Val(n1(0))
                PressurePVT(index, 1) = Val(n1(1))
                PressurePVT(index, 2) = Val(n1(2))
                PressurePVT(index, 3) = Val(n1(3))

                n1 = Nothing
                n1 = PVTData(index).Split(New [Char]() {CType(",", Char)})
                ' Hydrostatic data is a single field, which is the gradient itself.
                HydrostaticGradient(index) = Val(n1(0))

                WellPVTGradient(index) = HydrostaticGradient(index)

            End If

        Next

        'load up Log data
        For index = 1 To NoLogs
            n1 = Nothing
            n4 = Nothing
            'load up depth points
            n1 = AllLogDepthPoints(index).Split(New [Char]() {CType(",", Char)})
            'load up values
            n4 = AllLogDepthPointValue(index).Split(New [Char]() {CType(",", Char)})

            ' Only the first NoPoints_Logs entries of each list are read. Extra entries are
            ' ignored, and too few entries throw.
            For index2 = 1 To NoPoints_Logs(index)
                LogDepth(index, index2) = Val(n1(index2 - 1))
                LogValue(index, index2) = Val(n4(index2 - 1))
            Next

        Next

        'Set up Labels
        lblPVTDepth.Text = "Depth [ft tvd]"
        ' The label texts name feet and psi to match unit code 0 set above. They are fixed
        ' strings, not derived from DepthUnits or PressureUnits.
        lblGradMinDepth.Text = "Minimum Depth [ft tvdss]"
        lblGradMaxDepth.Text = "Maximum Depth [ft tvdss]"
        lblPVTPressure.Text = "Pressure [psi]"

        'Delete data on Input forms
        'strip out all titles
        chartMain.Titles.Clear()
        ' Titles, series, checklists, combo boxes and name lists are emptied before refilling, so
        ' the Add calls below never meet a leftover item or an existing series name.
        chartExcess.Titles.Clear()
        'Delete all series
        chartMain.Series.Clear()
        chartExcess.Series.Clear()
        'Delete all checklist items
        chkListWellDisplay.Items.Clear()
        chkListLayerDisplay.Items.Clear()
        chkListPVTDisplay.Items.Clear()
        chkListLogDisplay.Items.Clear()
        chkListIntersections.Items.Clear()
        cboWellAppear.Items.Clear()
        cboLayerAppear.Items.Clear()
        cboGradientAppear.Items.Clear()
        cboLogAppear.Items.Clear()
        cboIntersectAppear.Items.Clear()
        'Delete all log series
        ChartLog.Series.Clear()
        'Delete well names lists
        lstWellName.Items.Clear()
        lstWellName2.Items.Clear()
        lstWellName3.Items.Clear()
        'Delete PVT names lists
        lstPVTName.Items.Clear()
        lstPVTName2.Items.Clear()
        'Delete Log names lists
        lstLogName.Items.Clear()
        lstLogName2.Items.Clear()

        'Load well names
        For index = 1 To NoWells
            ' Each well name is added to three list boxes and used as its series key in both
            ' chartMain and chartExcess. Well names must therefore differ from every other series
            ' name in those charts.
            lstWellName.Items.Add(WellName(index))
            lstWellName2.Items.Add(WellName(index))
            lstWellName3.Items.Add(WellName(index))

            'just add one data series to series point collection
            With chartMain
                .Visible = True
                ' After Add, the series is looked up again by name for each property, so that name
                ' is the only link between the Add call and the styling lines.
                .Series.Add(WellName(index))
                .Series(WellName(index)).ChartType = DataVisualization.Charting.SeriesChartType.Point
                .Series(WellName(index)).MarkerColor = WellSeriesMarkerColor(index)
                .Series(WellName(index)).MarkerStyle = WellSeriesMarkerStyle(index)
                .Series(WellName(index)).MarkerSize = WellSeriesMarkerSize(index)
            End With

            With chartExcess
                .Series.Add(WellName(index))
                .Series(WellName(index)).ChartType = DataVisualization.Charting.SeriesChartType.Point
                .Series(WellName(index)).MarkerColor = WellSeriesMarkerColor(index)
                .Series(WellName(index)).MarkerStyle = WellSeriesMarkerStyle(index)
                .Series(WellName(index)).MarkerSize = WellSeriesMarkerSize(index)
                ' The chartExcess copy gets the same marker styling but is disabled, so it is not
                ' drawn until it is enabled.
                .Series(WellName(index)).Enabled = False
            End With

            chkListWellDisplay.Items.Add(WellName(index), CheckState.Checked)
            ' Series_AddXY runs right after this, once the well's series exist in both charts. It
            ' receives the well index whose point arrays were filled above.
            cboWellAppear.Items.Add(WellName(index))

            'add series
            Series_AddXY(index)

        Next

        'Load up Layer names
        For index = 1 To NoWells
            ' Each layer series name joins the well and layer names, so "Well A" and "Layer A"
            ' give "Well A Layer A" and each well gets its own set of layer lines.
            ' Series_AddXY_Layer runs once per well, after all its layer series are added, and
            ' receives chartMain only.
            For index2 = 1 To NoLayers

                'create series name
                LayerSeriesName(index, index2) = WellName(index) & " " & LayerName(index2)

                'add series
                With chartMain
                    ' The same styling is repeated in chartMain, chartExcess, chartMobility and
                    ' ChartLog. The chartExcess and chartMobility copies are disabled, while the
                    ' chartMain and ChartLog copies stay enabled.
                    .Series.Add(LayerSeriesName(index, index2))
                    .Series(LayerSeriesName(index, index2)).ChartArea = "Default"
                    .Series(LayerSeriesName(index, index2)).Legend = "Second"
                    .Series(LayerSeriesName(index, index2)).IsVisibleInLegend = False
                    ' A new Font object is created for each series from the shared LabelFont and
                    ' LabelFontSize.
                    .Series(LayerSeriesName(index, index2)).Font = New Font(LabelFont, LabelFontSize)

                    .Series(LayerSeriesName(index, index2)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                    .Series(LayerSeriesName(index, index2)).Color = LayerSeriesLineColor(index2)
                    .Series(LayerSeriesName(index, index2)).BorderColor = LayerSeriesLineColor(index2)
                    .Series(LayerSeriesName(index, index2)).BorderDashStyle = LayerSeriesLineStyle(index2)
                    .Series(LayerSeriesName(index, index2)).BorderWidth = LayerSeriesLineSize(index2)
                End With

                With chartExcess
                    .Series.Add(LayerSeriesName(index, index2))
                    .Series(LayerSeriesName(index, index2)).ChartArea = "Default"
                    .Series(LayerSeriesName(index, index2)).Legend = "Second"
                    .Series(LayerSeriesName(index, index2)).IsVisibleInLegend = False
                    .Series(LayerSeriesName(index, index2)).Font = New Font(LabelFont, LabelFontSize)

                    .Series(LayerSeriesName(index, index2)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                    .Series(LayerSeriesName(index, index2)).Color = LayerSeriesLineColor(index2)
                    .Series(LayerSeriesName(index, index2)).BorderColor = LayerSeriesLineColor(index2)
                    .Series(LayerSeriesName(index, index2)).BorderDashStyle = LayerSeriesLineStyle(index2)
                    .Series(LayerSeriesName(index, index2)).BorderWidth = LayerSeriesLineSize(index2)
                    .Series(LayerSeriesName(index, index2)).Enabled = False
                End With

                With chartMobility
                    .Series.Add(LayerSeriesName(index, index2))
                    .Series(LayerSeriesName(index, index2)).ChartArea = "Default"
                    .Series(LayerSeriesName(index, index2)).Legend = "Second"
                    .Series(LayerSeriesName(index, index2)).IsVisibleInLegend = False
                    .Series(LayerSeriesName(index, index2)).Font = New Font(LabelFont, LabelFontSize)

                    .Series(LayerSeriesName(index, index2)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                    .Series(LayerSeriesName(index, index2)).Color = LayerSeriesLineColor(index2)
                    .Series(LayerSeriesName(index, index2)).BorderColor = LayerSeriesLineColor(index2)
                    .Series(LayerSeriesName(index, index2)).BorderDashStyle = LayerSeriesLineStyle(index2)
                    .Series(LayerSeriesName(index, index2)).BorderWidth = LayerSeriesLineSize(index2)
                    .Series(LayerSeriesName(index, index2)).Enabled = False
                End With

                'make a copy of the layer lines on the log chart
                'add to log
                ChartLog.Series.Add(LayerSeriesName(index, index2))
                ChartLog.Series(LayerSeriesName(index, index2)).Legend = "Second"
                ChartLog.Series(LayerSeriesName(index, index2)).IsVisibleInLegend = False
                ChartLog.Series(LayerSeriesName(index, index2)).Font = New Font(LabelFont, LabelFontSize)

                ChartLog.Series(LayerSeriesName(index, index2)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                ChartLog.Series(LayerSeriesName(index, index2)).Color = LayerSeriesLineColor(index2)
                ChartLog.Series(LayerSeriesName(index, index2)).BorderColor = LayerSeriesLineColor(index2)
                ChartLog.Series(LayerSeriesName(index, index2)).BorderDashStyle = LayerSeriesLineStyle(index2)
                ChartLog.Series(LayerSeriesName(index, index2)).BorderWidth = LayerSeriesLineSize(index2)
                ' LabelStyle is set as a custom series attribute string, and only when
                ' DisplayLayerLabels is set.
                If (DisplayLayerLabels = True) Then _
                    ChartLog.Series(LayerSeriesName(index, index2)).Item("LabelStyle") = "Left"


            Next
            'load series
            Series_AddXY_Layer(index, chartMain)
        Next
        'Update layer combo boxes 
        For index = 1 To NoLayers
            ' Layer checklist and combo entries use the plain layer name, one per layer rather
            ' than one per well, and every layer starts checked.
            chkListLayerDisplay.Items.Add(LayerName(index), CheckState.Checked)
            cboLayerAppear.Items.Add(LayerName(index))
        Next

        ' Index 0 is valid here only because at least one well name was added above.
        Me.lstWellName.SelectedIndex = 0

        TabInputData.Visible = True

        chartMain.Visible = True

        ' The selection handler is called directly, so its work runs here whether or not the
        ' SelectedIndex assignment raised the event.
        lstWellName_SelectedIndexChanged(lstWellName, New System.EventArgs())

        'fill average grads
        Move_Grid()
        'fill layers
        Move_Grid_Layer()

        'Load up pvt names
        If NoPVTFluids > 0 Then
            ' Sits inside the NoPVTFluids > 0 guard. With no fluids, neither the lists nor the
            ' selection at the end of the block are touched, which avoids setting SelectedIndex to
            ' 0 on an empty list.
            For index = 1 To NoPVTFluids
                lstPVTName.Items.Add(PVTName(index))
                lstPVTName2.Items.Add(PVTName(index))

                chkListPVTDisplay.Items.Add(PVTName(index), CheckState.Checked)
                cboGradientAppear.Items.Add(PVTName(index))

                'Load up series
                With chartMain
                    ' Fluid lines in chartMain use the separate PVT font and sit hidden in the
                    ' "Second" legend. The chartExcess copy shows the plain fluid name in its
                    ' legend but starts disabled.
                    .Series.Add(PVTSeriesName(index))
                    .Series(PVTSeriesName(index)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                    .Series(PVTSeriesName(index)).Font = New Font(PVTFont, PVTFontSize)
                    .Series(PVTSeriesName(index)).Legend = "Second"
                    .Series(PVTSeriesName(index)).IsVisibleInLegend = False

                    .Series(PVTSeriesName(index)).Color = PVTSeriesLineColor(index)
                    .Series(PVTSeriesName(index)).BorderColor = PVTSeriesLineColor(index)
                    .Series(PVTSeriesName(index)).BorderDashStyle = PVTSeriesLineStyle(index)
                    .Series(PVTSeriesName(index)).BorderWidth = PVTSeriesLineSize(index)

                End With

                With chartExcess
                    .Series.Add(PVTSeriesName(index))
                    .Series(PVTSeriesName(index)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                    .Series(PVTSeriesName(index)).Font = New Font(PVTFont, PVTFontSize)

                    .Series(PVTSeriesName(index)).IsVisibleInLegend = True
                    .Series(PVTSeriesName(index)).LegendText = PVTName(index)
                    .Series(PVTSeriesName(index)).Enabled = False

                    .Series(PVTSeriesName(index)).Color = PVTSeriesLineColor(index)
                    .Series(PVTSeriesName(index)).BorderColor = PVTSeriesLineColor(index)
                    .Series(PVTSeriesName(index)).BorderDashStyle = PVTSeriesLineStyle(index)
                    .Series(PVTSeriesName(index)).BorderWidth = PVTSeriesLineSize(index)

                    'Add "Ghost" series for scales in print
                    .Series.Add("Ghost" & PVTSeriesName(index))
                    .Series("Ghost" & PVTSeriesName(index)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                    .Series("Ghost" & PVTSeriesName(index)).IsVisibleInLegend = False

                    .Series("Ghost" & PVTSeriesName(index)).Color = Color.FromArgb(27)
                    .Series("Ghost" & PVTSeriesName(index)).BorderColor = Color.FromArgb(27)
                    .Series("Ghost" & PVTSeriesName(index)).BorderWidth = 1

                End With

                ' Depth and pressures are converted to the working units before the line is
                ' computed and converted back afterwards, so the stored arrays stay in display
                ' units. With unit code 0 here, both conversion steps are skipped.
                If (DepthUnits = 1) Then
                    DepthPVT(index, 2) *= metretofeet
                End If

                If (PressureUnits = 1) Then
                    PressurePVT(index, 1) *= bartopsi
                    PressurePVT(index, 2) *= bartopsi
                    PressurePVT(index, 3) *= bartopsi
                End If

                ' CConstant is the depth intercept of the line depth = CConstant + pressure /
                ' gradient through the reference point. For the gas fluid: 7405 - 2833.258 /
                ' 0.083406 ≈ 7405 - 33969.5 ≈ -26564.5. A zero gradient gives infinite values
                ' here, since Double division does not throw.
                CConstant(index) = DepthPVT(index, 2) - ((1 / WellPVTGradient(index)) * PressurePVT(index, 2))

                ' End depths come from each pressure's distance to the reference pressure. Gas:
                ' 7405 - |2833.258 - 2831.8726| / 0.083406 ≈ 7388.4 and 7405 + |2833.258 -
                ' 2846.6253| / 0.083406 ≈ 7565.3. Math.Abs keeps slot 1 shallower and slot 3
                ' deeper than the reference, whatever order the pressures come in.
                DepthPVT(index, 1) = DepthPVT(index, 2) - (Math.Abs(PressurePVT(index, 2) - PressurePVT(index, 1)) * (1 / WellPVTGradient(index)))
                DepthPVT(index, 3) = DepthPVT(index, 2) + (Math.Abs(PressurePVT(index, 2) - PressurePVT(index, 3)) * (1 / WellPVTGradient(index)))

                If (DepthUnits = 1) Then
                    DepthPVT(index, 1) *= feettometre
                    DepthPVT(index, 2) *= feettometre
                    DepthPVT(index, 3) *= feettometre
                End If

                If (PressureUnits = 1) Then
                    PressurePVT(index, 1) *= psitobar
                    PressurePVT(index, 2) *= psitobar
                    PressurePVT(index, 3) *= psitobar
                End If


                ' Display_PVT_Data is called only after all three depth slots and the display-unit
                ' pressures for this fluid are in place.
                Display_PVT_Data(index)

            Next

            Me.lstPVTName.SelectedIndex = 0

            ' The handler is called directly, as with the well list, so its work runs here
            ' regardless of whether the event fired.
            lstPVTName_SelectedIndexChanged(lstPVTName, New System.EventArgs())

            grpPVTInput.Visible = True

        End If

        'Load up log names
        ChartLog.Series.Add(ChartLogSeriesName(1))
        ' ChartLog gets one extra line series keyed by ChartLogSeriesName(1). It is added outside
        ' the NoLogs check, so it exists even when there are no logs.
        ChartLog.Series(ChartLogSeriesName(1)).IsVisibleInLegend = False
        ChartLog.Series(ChartLogSeriesName(1)).ChartType = DataVisualization.Charting.SeriesChartType.Line
        ChartLog.Series(ChartLogSeriesName(1)).BorderWidth = 2

        If (NoLogs > 0) Then

            For index = 1 To NoLogs
                'load up bind
                lstLogName.Items.Add(LogName(index))
                'load up bind
                lstLogName2.Items.Add(LogName(index))
                'load up checklist
                chkListLogDisplay.Items.Add(LogName(index), CheckState.Checked)
                'load up appearance selector
                cboLogAppear.Items.Add(LogName(index))

                ' The chart key joins the log name and the well number, so "Well A GR" and 1 give
                ' "Well A GR1".
                LogSeriesName(index) = LogName(index) & LogWell(index)

                'add log series
                With chartMain
                    .Series.Add(LogSeriesName(index))
                    .Series(LogSeriesName(index)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                    .Series(LogSeriesName(index)).Legend = "Second"
                    .Series(LogSeriesName(index)).IsVisibleInLegend = False
                    .Series(LogSeriesName(index)).LegendText = LogName(index)

                    .Series(LogSeriesName(index)).Color = LogSeriesLineColor(index)
                    .Series(LogSeriesName(index)).BorderColor = LogSeriesLineColor(index)
                    .Series(LogSeriesName(index)).BorderDashStyle = LogSeriesLineStyle(index)
                    .Series(LogSeriesName(index)).BorderWidth = LogSeriesLineSize(index)
                End With
                'add log series
                With chartExcess
                    .Series.Add(LogSeriesName(index))
                    .Series(LogSeriesName(index)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                    ' The chartExcess copy is listed in its legend under the plain log name and is
                    ' left enabled, unlike the disabled fluid copies in that chart.
                    .Series(LogSeriesName(index)).IsVisibleInLegend = True
                    .Series(LogSeriesName(index)).LegendText = LogName(index)

                    ' Once the series exist in both charts, Display_Log_Data is called with the
                    ' log's well number and its log index.
                    .Series(LogSeriesName(index)).Color = LogSeriesLineColor(index)
                    .Series(LogSeriesName(index)).BorderColor = LogSeriesLineColor(index)
                    .Series(LogSeriesName(index)).BorderDashStyle = LogSeriesLineStyle(index)
                    .Series(LogSeriesName(index)).BorderWidth = LogSeriesLineSize(index)
                End With

                'Load up Log Data
                Display_Log_Data(LogWell(index), index)

            Next


            ' Unlike the well and fluid lists, no selection handler is called directly after
            ' setting this index.
            lstLogName.SelectedIndex = 0

            lstLogName.Visible = True
            grpboxClipLogs.Visible = True
            btnImportCSV3.Visible = True

        End If

        'Update all the log movement grids/information
        Move_Grid_Logs(LogSelect)

        ' Move_Grid_Logs(LogSelect) has just run, whether or not any logs were loaded. When
        ' intersects exist, the delete item is enabled and each intersect gets a checklist entry,
        ' an appearance entry and a point series in both main charts.
        If NoIntersects > 0 Then
            mbtnDelIntercept.Enabled = True 'enables delete intersect menu item 

            For index = 1 To NoIntersects
                'load up intersect names
                chkListIntersections.Items.Add(IntersectName(index), CheckState.Checked)
                cboIntersectAppear.Items.Add(IntersectName(index))

                'Load up series and legends
                With chartMain
                    .Series.Add(IntersectName(index))
                    .Series(IntersectName(index)).ChartType = DataVisualization.Charting.SeriesChartType.Point
                    .Series(IntersectName(index)).Legend = "Second"
                    .Series(IntersectName(index)).ChartArea = "Default"
                    .Series(IntersectName(index)).IsVisibleInLegend = False
                    .Series(IntersectName(index)).Font = New Font(IntersectFont, IntersectFontSize)

                    'Add intersect point data
                    .Series(IntersectName(index)).Points.AddXY(XInter(index), YInter(index))
                    ' Points(0) is the point just added, because the series was created empty a
                    ' few lines earlier. The label attaches to that point, whose X is pressure and
                    ' Y is depth.
                    .Series(IntersectName(index)).Points(0).Label = IntersectLabel(index)
                    ' Smart labels let the chart move the label to avoid overlapping other labels
                    ' and markers.
                    .Series(IntersectName(index)).SmartLabelStyle.Enabled = True
                    .Series(IntersectName(index)).Item("LabelStyle") = "Right"

                    .Series(IntersectName(index)).MarkerColor = IntersectSeriesMarkerColor(index)
                    .Series(IntersectName(index)).MarkerStyle = IntersectSeriesMarkerStyle(index)
                    .Series(IntersectName(index)).MarkerSize = IntersectSeriesMarkerSize(index)
                End With

                'Load up series and legends
                With chartExcess
                    ' The chartExcess copy gets the same marker styling, but no point is added to
                    ' it in this handler.
                    .Series.Add(IntersectName(index))
                    .Series(IntersectName(index)).ChartType = DataVisualization.Charting.SeriesChartType.Point
                    .Series(IntersectName(index)).Legend = "Second"
                    .Series(IntersectName(index)).ChartArea = "Default"
                    .Series(IntersectName(index)).IsVisibleInLegend = False
                    .Series(IntersectName(index)).Font = New Font(IntersectFont, IntersectFontSize)

                    .Series(IntersectName(index)).MarkerColor = IntersectSeriesMarkerColor(index)
                    .Series(IntersectName(index)).MarkerStyle = IntersectSeriesMarkerStyle(index)
                    .Series(IntersectName(index)).MarkerSize = IntersectSeriesMarkerSize(index)
                End With

            Next

        Else
            ' With no intersects, the delete item is disabled and no intersect series are created.
            mbtnDelIntercept.Enabled = False 'disabled delete intersect menu item      
        End If

    End Sub

End Class
