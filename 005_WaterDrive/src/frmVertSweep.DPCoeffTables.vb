Partial Class frmVertSweep
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "Routines"
    ''' <summary>
    ''' Fills the lookup tables it is given with fixed constants. RSw gets 11 saturation steps and
    ''' Mratio gets 61 injected-volume ratios. The sweep tables are WOR1 with 9 rows, WOR5 with 10,
    ''' and WOR25 and WOR100 with 11 each; all four have 61 columns. Every statement assigns a
    ''' literal, so the order of the lines carries no meaning, and a second run rewrites the same
    ''' values. Indices start at 1 everywhere, and index 0 of each array is never written. The
    ''' arrays must already reach at least RSw(11), Mratio(61), WOR1(9, 61), WOR5(10, 61), WOR25(11,
    ''' 61) and WOR100(11, 61), or the first out-of-range write throws. Code that reads these tables
    ''' before this runs sees none of these values.
    ''' </summary>
    Friend Shared Sub Setup_DPCoeffs(ByVal RSw() As Double, ByVal Mratio() As Double, ByVal WOR1(,) As Double, ByVal WOR5(,) As Double, ByVal WOR25(,) As Double, ByVal WOR100(,) As Double)
        ' RSw ascends. From RSw(2) on, the steps are 0.05 apart: RSw(r) = 0.05 × (r − 1), e.g.
        ' RSw(6) = 0.25 and RSw(11) = 0.5. RSw(1) is 0.01 rather than 0. Keep the list ascending
        ' if it is edited, since bracketing a saturation between neighbours needs that order. A
        ' saturation below 0.01 or above 0.5 falls outside the listed steps.
        RSw(1) = 0.01
        RSw(2) = 0.05
        RSw(3) = 0.1
        RSw(4) = 0.15
        RSw(5) = 0.2
        RSw(6) = 0.25
        RSw(7) = 0.3
        RSw(8) = 0.35
        RSw(9) = 0.4
        RSw(10) = 0.45
        ' RSw(11) is the last step. WOR25 and WOR100 have eleven rows, one per RSw entry; WOR5 has
        ' ten and WOR1 nine.
        RSw(11) = 0.5
        'FIW=10% - [WOR=1, 5, 25, 100]
        Mratio(1) = 0.1                 '10 % Displacing fluid Inj(Water)
        ' Mratio, set on the line above, lies on a log scale with twenty points per tenfold step:
        ' Mratio(k) = 10^((k − 21) / 20), so column 1 is 10^(−1) = 0.1. Neighbours differ by a
        ' factor of 10^0.05 ≈ 1.122, so steps in log10(Mratio) are an even 0.05. For a ratio x,
        ' the fractional column is k = 21 + 20 × log10(x). For example, x = 2 gives 21 + 6.02 =
        ' 27.02, which lies between column 27 (1.995) and column 28 (2.239). Any x below 0.1 or
        ' above 100 gives a k outside 1 to 61. WOR1(r, k) shares its column index with Mratio(k).
        WOR1(1, 1) = 0.9949246          'WOR=1
        WOR1(2, 1) = 0.944447965        'WOR=5
        WOR1(3, 1) = 0.851179729        'WOR=25
        WOR1(4, 1) = 0.744658966        'WOR=100
        ' Rows 5 to 9 of WOR1 carry no water-oil ratio label. The block header names four
        ' cut-offs, and only rows 1 to 4 are tagged with one.
        WOR1(5, 1) = 0.630549604
        WOR1(6, 1) = 0.500485372
        WOR1(7, 1) = 0.36370526
        WOR1(8, 1) = 0.233125374
        ' Row 9 is the last WOR1 row. Column 1 falls from 0.9949 in row 1 to 0.1400 here without
        ' rising.
        WOR1(9, 1) = 0.139951884
        'FIW=11.22% - [WOR=1, 5, 25, 100]
        Mratio(2) = 0.112201845         '11.2201845 % Displacing fluid Inj(Water)
        ' Column 2: Mratio(2) = 10^(−0.95) = 0.1 × 1.122 = 0.112201845, one factor-of-1.122 step
        ' above column 1.
        WOR1(1, 2) = 0.993989869        'WOR=1
        WOR1(2, 2) = 0.940107557        'WOR=5
        WOR1(3, 2) = 0.845811681        'WOR=25
        WOR1(4, 2) = 0.738376115        'WOR=100
        WOR1(5, 2) = 0.624010358
        WOR1(6, 2) = 0.493296388
        WOR1(7, 2) = 0.359395503
        WOR1(8, 2) = 0.230969853
        WOR1(9, 2) = 0.138868992
        'FIW=12.59% - [WOR=1, 5, 25, 100]
        Mratio(3) = 0.125892541         '12.5892541 % Displacing fluid Inj(Water)
        ' Column 3: Mratio(3) = 10^(−0.90). Row 1 has slipped from 0.9949 in column 1 to 0.9930
        ' here, and it keeps falling in every later column down to 0.5714 at column 61.
        WOR1(1, 3) = 0.993044664        'WOR=1
        WOR1(2, 3) = 0.935733577        'WOR=5
        WOR1(3, 3) = 0.840318549        'WOR=25
        WOR1(4, 3) = 0.732007641        'WOR=100
        WOR1(5, 3) = 0.617150692
        WOR1(6, 3) = 0.485936422
        WOR1(7, 3) = 0.354514361
        WOR1(8, 3) = 0.22823986
        WOR1(9, 3) = 0.137352403
        'FIW=14.13% - [WOR=1, 5, 25, 100]
        Mratio(4) = 0.141253754         '14.1253754 % Displacing fluid Inj(Water)
        ' Column 4: Mratio(4) = 10^(−0.85) = 0.141253754.
        WOR1(1, 4) = 0.992084233        'WOR=1
        WOR1(2, 4) = 0.931318           'WOR=5
        WOR1(3, 4) = 0.834682415        'WOR=25
        WOR1(4, 4) = 0.725515641        'WOR=100
        WOR1(5, 4) = 0.609954443
        WOR1(6, 4) = 0.478388043
        WOR1(7, 4) = 0.349084604
        WOR1(8, 4) = 0.224972775
        WOR1(9, 4) = 0.135325097
        'FIW=15.85% - [WOR=1, 5, 25, 100]
        Mratio(5) = 0.158489319         '15.8489319 % Displacing fluid Inj(Water)
        ' Column 5: Mratio(5) = 10^(−0.80) = 0.158489319.
        WOR1(1, 5) = 0.991103135        'WOR=1
        WOR1(2, 5) = 0.926851428        'WOR=5
        WOR1(3, 5) = 0.8288834          'WOR=25
        WOR1(4, 5) = 0.718860051        'WOR=100
        WOR1(5, 5) = 0.602405171
        WOR1(6, 5) = 0.470633498
        WOR1(7, 5) = 0.343132961
        WOR1(8, 5) = 0.221205619
        WOR1(9, 5) = 0.132752567
        'FIW=17.78% - [WOR=1, 5, 25, 100]
        Mratio(6) = 0.177827941         '17.7827941 % Displacing fluid Inj(Water)
        ' Column 6: Mratio(6) = 10^(−0.75) = 0.177827941.
        WOR1(1, 6) = 0.990095155        'WOR=1
        WOR1(2, 6) = 0.922322888        'WOR=5
        WOR1(3, 6) = 0.822899499        'WOR=25
        WOR1(4, 6) = 0.711998662        'WOR=100
        WOR1(5, 6) = 0.59448628
        WOR1(6, 6) = 0.462654843
        WOR1(7, 6) = 0.336689502
        WOR1(8, 6) = 0.216975034
        WOR1(9, 6) = 0.12965558
        'FIW=19.95% - [WOR=1, 5, 25, 100]
        Mratio(7) = 0.199526231         '19.9526231 % Displacing fluid Inj(Water)
        ' Column 7: Mratio(7) = 10^(−0.70) = 0.199526231, just under 0.2.
        WOR1(1, 7) = 0.989053196        'WOR=1
        WOR1(2, 7) = 0.917719592        'WOR=5
        WOR1(3, 7) = 0.81670643         'WOR=25
        WOR1(4, 7) = 0.704887199        'WOR=100
        WOR1(5, 7) = 0.586181169
        WOR1(6, 7) = 0.454434119
        WOR1(7, 7) = 0.329786946
        WOR1(8, 7) = 0.212317264
        WOR1(9, 7) = 0.126102367
        'FIW=22.39% - [WOR=1, 5, 25, 100]
        Mratio(8) = 0.223872114         '22.3872114 % Displacing fluid Inj(Water)
        ' Column 8: Mratio(8) = 10^(−0.65) = 0.223872114.
        WOR1(1, 8) = 0.987969172        'WOR=1
        WOR1(2, 8) = 0.913026674        'WOR=5
        WOR1(3, 8) = 0.810277485        'WOR=25
        WOR1(4, 8) = 0.697479485        'WOR=100
        WOR1(5, 8) = 0.577473412
        WOR1(6, 8) = 0.44595355
        WOR1(7, 8) = 0.322459911
        WOR1(8, 8) = 0.207268132
        WOR1(9, 8) = 0.122185825
        'FIW=25.11% - [WOR=1, 5, 25, 100]
        Mratio(9) = 0.251188643         '25.1188643 % Displacing fluid Inj(Water)
        ' Column 9: Mratio(9) = 10^(−0.60) = 0.251188643.
        WOR1(1, 9) = 0.986833879        'WOR=1
        WOR1(2, 9) = 0.908226887        'WOR=5
        WOR1(3, 9) = 0.803583403        'WOR=25
        WOR1(4, 9) = 0.689727706        'WOR=100
        WOR1(5, 9) = 0.568346982
        WOR1(6, 9) = 0.437195805
        WOR1(7, 9) = 0.314744146
        WOR1(8, 9) = 0.201863023
        WOR1(9, 9) = 0.11799985
        'FIW=28.18% - [WOR=1, 5, 25, 100]
        Mratio(10) = 0.281838293        '28.1838293 % Displacing fluid Inj(Water)
        ' Column 10: Mratio(10) = 10^(−0.55) = 0.281838293.
        WOR1(1, 10) = 0.985636862       'WOR=1
        WOR1(2, 10) = 0.903300275       'WOR=5
        WOR1(3, 10) = 0.796592271       'WOR=25
        WOR1(4, 10) = 0.681582809       'WOR=100
        WOR1(5, 10) = 0.558786509
        WOR1(6, 10) = 0.428144299
        WOR1(7, 10) = 0.306675753
        WOR1(8, 10) = 0.196136858
        WOR1(9, 10) = 0.113624517
        'FIW=31.62% - [WOR=1, 5, 25, 100]
        Mratio(11) = 0.316227766        '31.6227766 % Displacing fluid Inj(Water)
        ' Column 11: Mratio(11) = 10^(−0.50) = 1/√10 = 0.316227766, halfway through the first
        ' tenfold step in log terms.
        WOR1(1, 11) = 0.984366259       'WOR=1
        WOR1(2, 11) = 0.898223808       'WOR=5
        WOR1(3, 11) = 0.789269472       'WOR=25
        WOR1(4, 11) = 0.672995025       'WOR=100
        WOR1(5, 11) = 0.548777591
        WOR1(6, 11) = 0.418783548
        WOR1(7, 11) = 0.298290434
        WOR1(8, 11) = 0.190124073
        WOR1(9, 11) = 0.109121129
        'FIW=35.48% - [WOR=1, 5, 25, 100]
        Mratio(12) = 0.354813389        '35.4813389 % Displacing fluid Inj(Water)
        ' Column 12: Mratio(12) = 10^(−0.45) = 0.354813389.
        WOR1(1, 12) = 0.983008642       'WOR=1
        WOR1(2, 12) = 0.892970993       'WOR=5
        WOR1(3, 12) = 0.781577689       'WOR=25
        WOR1(4, 12) = 0.663914569       'WOR=100
        WOR1(5, 12) = 0.538307147
        WOR1(6, 12) = 0.409099584
        WOR1(7, 12) = 0.289622779
        WOR1(8, 12) = 0.183858589
        WOR1(9, 12) = 0.104533448
        'FIW=39.81% - [WOR=1, 5, 25, 100]
        Mratio(13) = 0.398107171        '39.8107171 % Displacing fluid Inj(Water)
        ' Column 13: Mratio(13) = 10^(−0.40) = 0.398107171.
        WOR1(1, 13) = 0.981548839       'WOR=1
        WOR1(2, 13) = 0.887511453       'WOR=5
        WOR1(3, 13) = 0.773476993       'WOR=25
        WOR1(4, 13) = 0.654292499       'WOR=100
        WOR1(5, 13) = 0.527363829
        WOR1(6, 13) = 0.399080425
        WOR1(7, 13) = 0.280705622
        WOR1(8, 13) = 0.177373793
        WOR1(9, 13) = 0.099891365
        'FIW=44.67% - [WOR=1, 5, 25, 100]
        Mratio(14) = 0.446683592        '44.6683592 % Displacing fluid Inj(Water)
        ' Column 14: Mratio(14) = 10^(−0.35) = 0.446683592.
        WOR1(1, 14) = 0.97996975        'WOR=1
        WOR1(2, 14) = 0.881810507       'WOR=5
        WOR1(3, 14) = 0.764925041       'WOR=25
        WOR1(4, 14) = 0.64408177        'WOR=100
        WOR1(5, 14) = 0.515938481
        WOR1(6, 14) = 0.388716602
        WOR1(7, 14) = 0.271569475
        WOR1(8, 14) = 0.170702504
        WOR1(9, 14) = 0.095214781
        'FIW=50.11% - [WOR=1, 5, 25, 100]
        Mratio(15) = 0.501187234        '50.1187234 % Displacing fluid Inj(Water)
        ' Column 15: Mratio(15) = 10^(−0.30) = 0.501187234, just over one half.
        WOR1(1, 15) = 0.978252148       'WOR=1
        WOR1(2, 15) = 0.875828745       'WOR=5
        WOR1(3, 15) = 0.755877403       'WOR=25
        WOR1(4, 15) = 0.633238474       'WOR=100
        WOR1(5, 15) = 0.504024661
        WOR1(6, 15) = 0.378001736
        WOR1(7, 15) = 0.262242075
        WOR1(8, 15) = 0.163876949
        WOR1(9, 15) = 0.090516824
        'FIW=56.23% - [WOR=1, 5, 25, 100]
        Mratio(16) = 0.562341325        '56.2341325 % Displacing fluid Inj(Water)
        ' Column 16: Mratio(16) = 10^(−0.25) = 0.562341325.
        WOR1(1, 16) = 0.976374489       'WOR=1
        WOR1(2, 16) = 0.869521638       'WOR=5
        WOR1(3, 16) = 0.746288066       'WOR=25
        WOR1(4, 16) = 0.621723248       'WOR=100
        WOR1(5, 16) = 0.491619209
        WOR1(6, 16) = 0.366933166
        WOR1(7, 16) = 0.252748048
        WOR1(8, 16) = 0.156928727
        WOR1(9, 16) = 0.08580625
        'FIW=63.09% - [WOR=1, 5, 25, 100]
        Mratio(17) = 0.630957344        '63.0957344 % Displacing fluid Inj(Water)
        ' Column 17: Mratio(17) = 10^(−0.20) = 0.630957344.
        WOR1(1, 17) = 0.974312714       'WOR=1
        WOR1(2, 17) = 0.862839218       'WOR=5
        WOR1(3, 17) = 0.736110135       'WOR=25
        WOR1(4, 17) = 0.60950285        'WOR=100
        WOR1(5, 17) = 0.478722861
        WOR1(6, 17) = 0.355512598
        WOR1(7, 17) = 0.243108726
        WOR1(8, 17) = 0.149888784
        WOR1(9, 17) = 0.081089174
        'FIW=70.79% - [WOR=1, 5, 25, 100]
        Mratio(18) = 0.707945784        '70.7945784 % Displacing fluid Inj(Water)
        ' Column 18: Mratio(18) = 10^(−0.15) = 0.707945784.
        WOR1(1, 18) = 0.972040067       'WOR=1
        WOR1(2, 18) = 0.855725871       'WOR=5
        WOR1(3, 18) = 0.725296772       'WOR=25
        WOR1(4, 18) = 0.596551838       'WOR=100
        WOR1(5, 18) = 0.46534091
        WOR1(6, 18) = 0.343746779
        WOR1(7, 18) = 0.233342134
        WOR1(8, 18) = 0.142787372
        WOR1(9, 18) = 0.076370327
        'FIW=79.43% - [WOR=1, 5, 25, 100]
        Mratio(19) = 0.794328235        '79.4328235 % Displacing fluid Inj(Water)
        ' Column 19: Mratio(19) = 10^(−0.10) = 0.794328235.
        WOR1(1, 19) = 0.96952694        'WOR=1
        WOR1(2, 19) = 0.848120325       'WOR=5
        WOR1(3, 19) = 0.713802404       'WOR=25
        WOR1(4, 19) = 0.582854313       'WOR=100
        WOR1(5, 19) = 0.451483878
        WOR1(6, 19) = 0.331648154
        WOR1(7, 19) = 0.223463193
        WOR1(8, 19) = 0.13565402
        WOR1(9, 19) = 0.071654065
        'FIW=89.13% - [WOR=1, 5, 25, 100]
        Mratio(20) = 0.891250938        '89.1250938 % Displacing fluid Inj(Water)
        ' Column 20: Mratio(20) = 10^(−0.05) = 0.891250938, the last column below a ratio of 1.
        WOR1(1, 20) = 0.966740755       'WOR=1
        WOR1(2, 20) = 0.839955901       'WOR=5
        WOR1(3, 20) = 0.701584227       'WOR=25
        WOR1(4, 20) = 0.568405629       'WOR=100
        WOR1(5, 20) = 0.437168208
        WOR1(6, 20) = 0.319235478
        WOR1(7, 20) = 0.213484164
        WOR1(8, 20) = 0.128517491
        WOR1(9, 20) = 0.066945295
        'FIW=100% - [WOR=1, 5, 25, 100]
        'Here is the Water Breakthrough with FIW(Ratio)=1
        Mratio(21) = 1                  '100 % Displacing fluid Inj(Water)
        ' Column 21: Mratio(21) = 10^0 = 1 exactly. It is the only integer column before column
        ' 41, with twenty columns below it and forty above.
        WOR1(1, 21) = 0.963645907       'WOR=1
        WOR1(2, 21) = 0.83116115        'WOR=5
        WOR1(3, 21) = 0.688604007       'WOR=25
        WOR1(4, 21) = 0.553213996       'WOR=100
        WOR1(5, 21) = 0.422416929
        WOR1(6, 21) = 0.306534355
        WOR1(7, 21) = 0.203415397
        WOR1(8, 21) = 0.121405748
        WOR1(9, 21) = 0.06225051
        'FIW=112.20% - [WOR=1, 5, 25, 100]
        Mratio(22) = 1.122018454        '112.2018454 % Displacing fluid Inj(Water)
        ' Column 22: Mratio(22) = 10^0.05 = 1.122018454. Each entry is ten times the one twenty
        ' columns earlier: Mratio(2) = 0.1122, Mratio(22) = 1.122, Mratio(42) = 11.22.
        WOR1(1, 22) = 0.960203803       'WOR=1
        WOR1(2, 22) = 0.821660986       'WOR=5
        WOR1(3, 22) = 0.674830188       'WOR=25
        WOR1(4, 22) = 0.537301836       'WOR=100
        WOR1(5, 22) = 0.407260266
        WOR1(6, 22) = 0.293577653
        WOR1(7, 22) = 0.193266411
        WOR1(8, 22) = 0.11434591
        WOR1(9, 22) = 0.057579125
        'FIW=125.89% - [WOR=1, 5, 25, 100]
        Mratio(23) = 1.258925412        '125.8925412 % Displacing fluid Inj(Water)
        ' Column 23: Mratio(23) = 10^0.10 = 1.258925412.
        WOR1(1, 23) = 0.956373002       'WOR=1
        WOR1(2, 23) = 0.811378467       'WOR=5
        WOR1(3, 23) = 0.660240246       'WOR=25
        WOR1(4, 23) = 0.520706801       'WOR=100
        WOR1(5, 23) = 0.391736172
        WOR1(6, 23) = 0.280405746
        WOR1(7, 23) = 0.183047381
        WOR1(8, 23) = 0.107364208
        WOR1(9, 23) = 0.05294531
        'FIW=141.25% - [WOR=1, 5, 25, 100]
        Mratio(24) = 1.412537545        '141.2537545 % Displacing fluid Inj(Water)
        ' Column 24: Mratio(24) = 10^0.15 = 1.412537545.
        WOR1(1, 24) = 0.952109534       'WOR=1
        WOR1(2, 24) = 0.800237345       'WOR=5
        WOR1(3, 24) = 0.644823235       'WOR=25
        WOR1(4, 24) = 0.503482313       'WOR=100
        WOR1(5, 24) = 0.37589072
        WOR1(6, 24) = 0.26706655
        WOR1(7, 24) = 0.172771015
        WOR1(8, 24) = 0.100485943
        WOR1(9, 24) = 0.048370539
        'FIW=158.48% - [WOR=1, 5, 25, 100]
        Mratio(25) = 1.584893192        '158.4893192 % Displacing fluid Inj(Water)
        ' Column 25: Mratio(25) = 10^0.20 = 1.584893192.
        WOR1(1, 25) = 0.947367394       'WOR=1
        WOR1(2, 25) = 0.788165514       'WOR=5
        WOR1(3, 25) = 0.628582407       'WOR=25
        WOR1(4, 25) = 0.485697538       'WOR=100
        WOR1(5, 25) = 0.359778308
        WOR1(6, 25) = 0.253615285
        WOR1(7, 25) = 0.162454832
        WOR1(8, 25) = 0.093735435
        WOR1(9, 25) = 0.043886951
        'FIW=177.83% - [WOR=1, 5, 25, 100]
        Mratio(26) = 1.77827941         '177.827941 % Displacing fluid Inj(Water)
        ' Column 26: Mratio(26) = 10^0.25 = 1.77827941.
        WOR1(1, 26) = 0.942099295       'WOR=1
        WOR1(2, 26) = 0.775099409       'WOR=5
        WOR1(3, 26) = 0.611537739       'WOR=25
        WOR1(4, 26) = 0.467436711       'WOR=100
        WOR1(5, 26) = 0.343461644
        WOR1(6, 26) = 0.240113942
        WOR1(7, 26) = 0.15212373
        WOR1(8, 26) = 0.087135973
        WOR1(9, 26) = 0.039541293
        'FIW=199.52% - [WOR=1, 5, 25, 100]
        Mratio(27) = 1.995262315        '199.5262315 % Displacing fluid Inj(Water)
        ' Column 27: Mratio(27) = 10^0.30 = 1.995262315, the lower neighbour of a ratio of 2 (k =
        ' 27.02).
        WOR1(1, 27) = 0.936257696       'WOR=1
        WOR1(2, 27) = 0.760989342       'WOR=5
        WOR1(3, 27) = 0.593728168       'WOR=25
        WOR1(4, 27) = 0.448797771       'WOR=100
        WOR1(5, 27) = 0.32701144
        WOR1(6, 27) = 0.226630431
        WOR1(7, 27) = 0.141812632
        WOR1(8, 27) = 0.080709765
        WOR1(9, 27) = 0.035398356
        'FIW=223.87% - [WOR=1, 5, 25, 100]
        Mratio(28) = 2.238721139        '223.8721139 % Displacing fluid Inj(Water)
        ' Column 28: Mratio(28) = 10^0.35 = 2.238721139, the upper neighbour of a ratio of 2.
        WOR1(1, 28) = 0.929796167       'WOR=1
        WOR1(2, 28) = 0.745805585       'WOR=5
        WOR1(3, 28) = 0.575213306       'WOR=25
        WOR1(4, 28) = 0.429890335       'WOR=100
        WOR1(5, 28) = 0.310505779
        WOR1(6, 28) = 0.213237382
        WOR1(7, 28) = 0.131568864
        WOR1(8, 28) = 0.07447788
        WOR1(9, 28) = 0.031541383
        'FIW=251.19% - [WOR=1, 5, 25, 100]
        Mratio(29) = 2.511886432        '251.1886432 % Displacing fluid Inj(Water)
        ' Column 29: Mratio(29) = 10^0.40 = 2.511886432.
        WOR1(1, 29) = 0.92267109        'WOR=1
        WOR1(2, 29) = 0.729544867       'WOR=5
        WOR1(3, 29) = 0.556074377       'WOR=25
        WOR1(4, 29) = 0.410833048       'WOR=100
        WOR1(5, 29) = 0.29402913
        WOR1(6, 29) = 0.200010635
        WOR1(7, 29) = 0.121453761
        WOR1(8, 29) = 0.068460188
        WOR1(9, 29) = 0.02806552
        'FIW=281.83% - [WOR=1, 5, 25, 100]
        Mratio(30) = 2.818382931        '281.8382931 % Displacing fluid Inj(Water)
        ' Column 30: Mratio(30) = 10^0.45 = 2.818382931.
        WOR1(1, 30) = 0.914843735       'WOR=1
        WOR1(2, 30) = 0.712236699       'WOR=5
        WOR1(3, 30) = 0.536414148       'WOR=25
        WOR1(4, 30) = 0.391750462       'WOR=100
        WOR1(5, 30) = 0.277670987
        WOR1(6, 30) = 0.187027447
        WOR1(7, 30) = 0.1115429
        WOR1(8, 30) = 0.062675304
        WOR1(9, 30) = 0.025061061
        'FIW=316.22% - [WOR=1, 5, 25, 100]
        Mratio(31) = 3.16227766         '316.227766 % Displacing fluid Inj(Water)
        ' Column 31: Mratio(31) = 10^0.50 = √10 = 3.16227766, ten times column 11.
        WOR1(1, 31) = 0.906282644       'WOR=1
        WOR1(2, 31) = 0.693948765       'WOR=5
        WOR1(3, 31) = 0.516355673       'WOR=25
        WOR1(4, 31) = 0.372769574       'WOR=100
        WOR1(5, 31) = 0.26152415
        WOR1(6, 31) = 0.174364486
        WOR1(7, 31) = 0.101924355
        WOR1(8, 31) = 0.057140518
        WOR1(9, 31) = 0.022588951
        'FIW=354.81% - [WOR=1, 5, 25, 100]
        Mratio(32) = 3.548133892        '354.8133892 % Displacing fluid Inj(Water)
        ' Column 32: Mratio(32) = 10^0.55 = 3.548133892.
        WOR1(1, 32) = 0.896966289       'WOR=1
        WOR1(2, 32) = 0.674790448       'WOR=5
        WOR1(3, 32) = 0.496039742       'WOR=25
        WOR1(4, 32) = 0.35401625        'WOR=100
        WOR1(5, 32) = 0.245682674
        WOR1(6, 32) = 0.162095711
        WOR1(7, 32) = 0.092694591
        WOR1(8, 32) = 0.05187173
        WOR1(9, 32) = 0.020659747
        'FIW=398.1% - [WOR=1, 5, 25, 100]
        Mratio(33) = 3.981071706        '398.1071706 % Displacing fluid Inj(Water)
        ' Column 33: Mratio(33) = 10^0.60 = 3.981071706.
        WOR1(1, 33) = 0.886885852       'WOR=1
        WOR1(2, 33) = 0.654913581       'WOR=5
        WOR1(3, 33) = 0.47562107        'WOR=25
        WOR1(4, 33) = 0.335611709       'WOR=100
        WOR1(5, 33) = 0.23023957
        WOR1(6, 33) = 0.150290238
        WOR1(7, 33) = 0.083952003
        WOR1(8, 33) = 0.046883379
        WOR1(9, 33) = 0.019229625
        'FIW=446.68% - [WOR=1, 5, 25, 100]
        Mratio(34) = 4.466835922        '446.6835922 % Displacing fluid Inj(Water)
        ' Column 34: Mratio(34) = 10^0.65 = 4.466835922.
        WOR1(1, 34) = 0.876047945       'WOR=1
        WOR1(2, 34) = 0.634509653       'WOR=5
        WOR1(3, 34) = 0.455263364       'WOR=25
        WOR1(4, 34) = 0.317669302       'WOR=100
        WOR1(5, 34) = 0.21528435
        WOR1(6, 34) = 0.139010326
        WOR1(7, 34) = 0.075788727
        WOR1(8, 34) = 0.042188367
        WOR1(9, 34) = 0.018216302
        'FIW=501.18% - [WOR=1, 5, 25, 100]
        Mratio(35) = 5.011872336        '501.1872336 % Displacing fluid Inj(Water)
        ' Column 35: Mratio(35) = 10^0.70 = 5.011872336.
        WOR1(1, 35) = 0.864477043       'WOR=1
        WOR1(2, 35) = 0.613803111       'WOR=5
        WOR1(3, 35) = 0.435133581       'WOR=25
        WOR1(4, 35) = 0.300291723       'WOR=100
        WOR1(5, 35) = 0.200900545
        WOR1(6, 35) = 0.128309613
        WOR1(7, 35) = 0.068281918
        WOR1(8, 35) = 0.037797978
        WOR1(9, 35) = 0.017523947
        'FIW=562.34% - [WOR=1, 5, 25, 100]
        Mratio(36) = 5.623413252        '562.3413252 % Displacing fluid Inj(Water)
        ' Column 36: Mratio(36) = 10^0.75 = 5.623413252.
        WOR1(1, 36) = 0.85221733        'WOR=1
        WOR1(2, 36) = 0.593040976       'WOR=5
        WOR1(3, 36) = 0.415395754       'WOR=25
        WOR1(4, 36) = 0.283568804       'WOR=100
        WOR1(5, 36) = 0.187163342
        WOR1(6, 36) = 0.118231699
        WOR1(7, 36) = 0.061486058
        WOR1(8, 36) = 0.033721801
        WOR1(9, 36) = 0.017063601
        'FIW=630.96% - [WOR=1, 5, 25, 100]
        Mratio(37) = 6.309573445        '630.9573445 % Displacing fluid Inj(Water)
        ' Column 37: Mratio(37) = 10^0.80 = 6.309573445.
        WOR1(1, 37) = 0.839333663       'WOR=1
        WOR1(2, 37) = 0.572479588       'WOR=5
        WOR1(3, 37) = 0.396204868       'WOR=25
        WOR1(4, 37) = 0.267575974       'WOR=100
        WOR1(5, 37) = 0.174137495
        WOR1(6, 37) = 0.108809178
        WOR1(7, 37) = 0.055427815
        WOR1(8, 37) = 0.029967639
        WOR1(9, 37) = 0.016763365
        'FIW=707.95% - [WOR=1, 5, 25, 100]
        Mratio(38) = 7.079457844        '707.9457844 % Displacing fluid Inj(Water)
        ' Column 38: Mratio(38) = 10^0.85 = 7.079457844.
        WOR1(1, 38) = 0.82591139        'WOR=1
        WOR1(2, 38) = 0.552369913       'WOR=5
        WOR1(3, 38) = 0.377701267       'WOR=25
        WOR1(4, 38) = 0.252373385       'WOR=100
        WOR1(5, 38) = 0.16187564
        WOR1(6, 38) = 0.100063164
        WOR1(7, 38) = 0.050104412
        WOR1(8, 38) = 0.026541415
        WOR1(9, 38) = 0.016570104
        'FIW=794.33% - [WOR=1, 5, 25, 100]
        Mratio(39) = 7.943282347        '794.3282347 % Displacing fluid Inj(Water)
        ' Column 39: Mratio(39) = 10^0.90 = 7.943282347.
        WOR1(1, 39) = 0.812054797       'WOR=1
        WOR1(2, 39) = 0.532943105       'WOR=5
        WOR1(3, 39) = 0.360005988       'WOR=25
        WOR1(4, 39) = 0.238005706       'WOR=100
        WOR1(5, 39) = 0.150417139
        WOR1(6, 39) = 0.09200334
        WOR1(7, 39) = 0.045485668
        WOR1(8, 39) = 0.023447082
        WOR1(9, 39) = 0.01644678
        'FIW=891.25% - [WOR=1, 5, 25, 100]
        Mratio(40) = 8.912509381        '891.2509381 % Displacing fluid Inj(Water)
        ' Column 40: Mratio(40) = 10^0.95 = 8.912509381.
        WOR1(1, 40) = 0.797884136       'WOR=1
        WOR1(2, 40) = 0.51439807        'WOR=5
        WOR1(3, 40) = 0.34321735        'WOR=25
        WOR1(4, 40) = 0.224502502       'WOR=100
        WOR1(5, 40) = 0.139787518
        WOR1(6, 40) = 0.084628481
        WOR1(7, 40) = 0.041519029
        WOR1(8, 40) = 0.020686517
        WOR1(9, 40) = 0.016368527
        'FIW=1000% - [WOR=1, 5, 25, 100]
        Mratio(41) = 10                 '1000 % Displacing fluid Inj(Water)
        ' Column 41: Mratio(41) = 10^1 = 10 exactly, the start of the last tenfold step.
        WOR1(1, 41) = 0.783531292       'WOR=1
        WOR1(2, 41) = 0.496892356       'WOR=5
        WOR1(3, 41) = 0.327408971       'WOR=25
        WOR1(4, 41) = 0.211879099       'WOR=100
        WOR1(5, 41) = 0.129998527
        WOR1(6, 41) = 0.077927409
        WOR1(7, 41) = 0.038136366
        WOR1(8, 41) = 0.018259416
        WOR1(9, 41) = 0.016319052
        'FIW=1122% - [WOR=1, 5, 25, 100]
        Mratio(42) = 11.22018454        '1122.018454 % Displacing fluid Inj(Water)
        ' Column 42: Mratio(42) = 10^1.05 = 11.22018454.
        WOR1(1, 42) = 0.769134351       'WOR=1
        WOR1(2, 42) = 0.480537155       'WOR=5
        WOR1(3, 42) = 0.312629215       'WOR=25
        WOR1(4, 42) = 0.200137843       'WOR=100
        WOR1(5, 42) = 0.121048794
        WOR1(6, 42) = 0.071880271
        WOR1(7, 42) = 0.0352612
        WOR1(8, 42) = 0.016163184
        ' From column 42 on, row 9 holds the same value as row 8 (0.016163184 here). Interpolating
        ' between these two rows returns that value unchanged.
        WOR1(9, 42) = 0.016163184
        'FIW=1258% - [WOR=1, 5, 25, 100]
        Mratio(43) = 12.58925412        '1258.925412 % Displacing fluid Inj(Water)
        ' Column 43: Mratio(43) = 10^1.10 = 12.58925412.
        WOR1(1, 43) = 0.754831471       'WOR=1
        WOR1(2, 43) = 0.46539648        'WOR=5
        WOR1(3, 43) = 0.298901958       'WOR=25
        WOR1(4, 43) = 0.189269601       'WOR=100
        WOR1(5, 43) = 0.112924986
        WOR1(6, 43) = 0.066460044
        WOR1(7, 43) = 0.032815211
        WOR1(8, 43) = 0.014392814
        WOR1(9, 43) = 0.014392814
        'FIW=1412.53% - [WOR=1, 5, 25, 100]
        Mratio(44) = 14.12537545        '1412.537545 % Displacing fluid Inj(Water)
        ' Column 44: Mratio(44) = 10^1.15 = 14.12537545.
        WOR1(1, 44) = 0.740754573       'WOR=1
        WOR1(2, 44) = 0.451490011       'WOR=5
        WOR1(3, 44) = 0.286228466       'WOR=25
        WOR1(4, 44) = 0.17925543        'WOR=100
        WOR1(5, 44) = 0.105603369
        WOR1(6, 44) = 0.06163414
        WOR1(7, 44) = 0.030723362
        WOR1(8, 44) = 0.012940767
        WOR1(9, 44) = 0.012940767
        'FIW=1584% - [WOR=1, 5, 25, 100]
        Mratio(45) = 15.84893192        '1584.893192 % Displacing fluid Inj(Water)
        ' Column 45: Mratio(45) = 10^1.20 = 15.84893192.
        WOR1(1, 45) = 0.727023393       'WOR=1
        WOR1(2, 45) = 0.438798684       'WOR=5
        WOR1(3, 45) = 0.274590069       'WOR=25
        WOR1(4, 45) = 0.170068281       'WOR=100
        WOR1(5, 45) = 0.099051622
        WOR1(6, 45) = 0.057366013
        WOR1(7, 45) = 0.028917371
        WOR1(8, 45) = 0.011796838
        WOR1(9, 45) = 0.011796838
        'FIW=1778% - [WOR=1, 5, 25, 100]
        Mratio(46) = 17.7827941         '1778.27941 % Displacing fluid Inj(Water)
        ' Column 46: Mratio(46) = 10^1.25 = 17.7827941.
        WOR1(1, 46) = 0.713740377       'WOR=1
        WOR1(2, 46) = 0.42727193        'WOR=5
        WOR1(3, 46) = 0.263951362       'WOR=25
        WOR1(4, 46) = 0.16167468        'WOR=100
        WOR1(5, 46) = 0.093230774
        WOR1(6, 46) = 0.053616676
        WOR1(7, 46) = 0.027337637
        WOR1(8, 46) = 0.010948023
        WOR1(9, 46) = 0.010948023
        'FIW=1995% - [WOR=1, 5, 25, 100]
        Mratio(47) = 19.95262315        '1995.262315 % Displacing fluid Inj(Water)
        ' Column 47: Mratio(47) = 10^1.30 = 19.95262315.
        WOR1(1, 47) = 0.700986814       'WOR=1
        WOR1(2, 47) = 0.41683555        'WOR=5
        WOR1(3, 47) = 0.254263613       'WOR=25
        WOR1(4, 47) = 0.154036309       'WOR=100
        WOR1(5, 47) = 0.088097103
        WOR1(6, 47) = 0.050346049
        WOR1(7, 47) = 0.025933912
        WOR1(8, 47) = 0.010378376
        WOR1(9, 47) = 0.010378376
        'FIW=2238% - [WOR=1, 5, 25, 100]
        Mratio(48) = 22.38721139        '2238.721139 % Displacing fluid Inj(Water)
        ' Column 48: Mratio(48) = 10^1.35 = 22.38721139.
        WOR1(1, 48) = 0.688820381       'WOR=1
        WOR1(2, 48) = 0.407399358       'WOR=5
        WOR1(3, 48) = 0.245468161       'WOR=25
        WOR1(4, 48) = 0.147111446       'WOR=100
        WOR1(5, 48) = 0.083603915
        WOR1(6, 48) = 0.047514103
        WOR1(7, 48) = 0.024665067
        WOR1(8, 48) = 0.010068854
        WOR1(9, 48) = 0.010068854
        'FIW=2511% - [WOR=1, 5, 25, 100]
        Mratio(49) = 25.11886432        '2511.886432 % Displacing fluid Inj(Water)
        ' Column 49: Mratio(49) = 10^1.40 = 25.11886432. Row 9 reaches its lowest value,
        ' 0.009997161, in this column.
        WOR1(1, 49) = 0.677274142       'WOR=1
        WOR1(2, 49) = 0.398864022       'WOR=5
        WOR1(3, 49) = 0.237499592       'WOR=25
        WOR1(4, 49) = 0.140856247       'WOR=100
        WOR1(5, 49) = 0.079703107
        WOR1(6, 49) = 0.045081782
        WOR1(7, 49) = 0.023498307
        WOR1(8, 49) = 0.009997161
        WOR1(9, 49) = 0.009997161
        'FIW=2818% - [WOR=1, 5, 25, 100]
        Mratio(50) = 28.18382931        '2818.382931 % Displacing fluid Inj(Water)
        ' Column 50: Mratio(50) = 10^1.45 = 28.18382931. From here row 9 grows again as Mratio
        ' rises (0.009997 in column 49, 0.010138 here), so row 9 does not fall steadily across
        ' columns.
        WOR1(1, 50) = 0.666356855       'WOR=1
        WOR1(2, 50) = 0.391126772       'WOR=5
        WOR1(3, 50) = 0.230288575       'WOR=25
        WOR1(4, 50) = 0.135225837       'WOR=100
        WOR1(5, 50) = 0.076346463
        WOR1(6, 50) = 0.043011686
        WOR1(7, 50) = 0.022408098
        WOR1(8, 50) = 0.010137581
        WOR1(9, 50) = 0.010137581
        'FIW=3162.3% - [WOR=1, 5, 25, 100]
        Mratio(51) = 31.6227766         '3162.27766 % Displacing fluid Inj(Water)
        ' Column 51: Mratio(51) = 10^1.50 = 31.6227766, ten times column 31.
        WOR1(1, 51) = 0.656054311       'WOR=1
        WOR1(2, 51) = 0.384085853       'WOR=5
        WOR1(3, 51) = 0.223764281       'WOR=25
        WOR1(4, 51) = 0.130175229       'WOR=100
        WOR1(5, 51) = 0.073486679
        WOR1(6, 51) = 0.041268554
        WOR1(7, 51) = 0.021375005
        WOR1(8, 51) = 0.010460802
        WOR1(9, 51) = 0.010460802
        'FIW=3548.13% - [WOR=1, 5, 25, 100]
        Mratio(52) = 35.48133892        '3548.133892 % Displacing fluid Inj(Water)
        ' Column 52: Mratio(52) = 10^1.55 = 35.48133892.
        WOR1(1, 52) = 0.646331379       'WOR=1
        WOR1(2, 52) = 0.377643776       'WOR=5
        WOR1(3, 52) = 0.217856363       'WOR=25
        WOR1(4, 52) = 0.125660071       'WOR=100
        WOR1(5, 52) = 0.071078112
        WOR1(6, 52) = 0.039819546
        WOR1(7, 52) = 0.020384571
        WOR1(8, 52) = 0.010933735
        WOR1(9, 52) = 0.010933735
        'FIW=3981% - [WOR=1, 5, 25, 100]
        Mratio(53) = 39.81071706        '3981.071706 % Displacing fluid Inj(Water)
        ' Column 53: Mratio(53) = 10^1.60 = 39.81071706.
        WOR1(1, 53) = 0.637134407       'WOR=1
        WOR1(2, 53) = 0.371709499       'WOR=5
        WOR1(3, 53) = 0.212496498       'WOR=25
        WOR1(4, 53) = 0.121637226       'WOR=100
        WOR1(5, 53) = 0.069077282
        WOR1(6, 53) = 0.038634386
        WOR1(7, 53) = 0.019426299
        WOR1(8, 53) = 0.011519312
        WOR1(9, 53) = 0.011519312
        'FIW=4466.83% - [WOR=1, 5, 25, 100]
        Mratio(54) = 44.66835922        '4466.835922 % Displacing fluid Inj(Water)
        ' Column 54: Mratio(54) = 10^1.65 = 44.66835922.
        WOR1(1, 54) = 0.628393619       'WOR=1
        WOR1(2, 54) = 0.366199724       'WOR=5
        WOR1(3, 54) = 0.207619531       'WOR=25
        WOR1(4, 54) = 0.118065223       'WOR=100
        WOR1(5, 54) = 0.067443171
        WOR1(6, 54) = 0.037685372
        WOR1(7, 54) = 0.01849278
        WOR1(8, 54) = 0.012176293
        WOR1(9, 54) = 0.012176293
        'FIW=5011.87% - [WOR=1, 5, 25, 100]
        Mratio(55) = 50.11872336        '5011.872336 % Displacing fluid Inj(Water)
        ' Column 55: Mratio(55) = 10^1.70 = 50.11872336.
        WOR1(1, 55) = 0.620025238      'WOR=1
        WOR1(2, 55) = 0.361039502      'WOR=5
        WOR1(3, 55) = 0.203164267      'WOR=25
        WOR1(4, 55) = 0.114904569      'WOR=100
        WOR1(5, 55) = 0.066137354
        WOR1(6, 55) = 0.036947308
        WOR1(7, 55) = 0.017578964
        WOR1(8, 55) = 0.012859043
        WOR1(9, 55) = 0.012859043
        'FIW=5623.41% - [WOR=1, 5, 25, 100]
        Mratio(56) = 56.23413252        '5623.413252 % Displacing fluid Inj(Water)
        ' Column 56: Mratio(56) = 10^1.75 = 56.23413252.
        WOR1(1, 56) = 0.611933075      'WOR=1
        WOR1(2, 56) = 0.356162325      'WOR=5
        WOR1(3, 56) = 0.199073964      'WOR=25
        WOR1(4, 56) = 0.112117969      'WOR=100
        WOR1(5, 56) = 0.065123999
        WOR1(6, 56) = 0.036397364
        WOR1(7, 56) = 0.016681566
        WOR1(8, 56) = 0.013517311
        WOR1(9, 56) = 0.013517311
        'FIW=6309.57% - [WOR=1, 5, 25, 100]
        Mratio(57) = 63.09573445        '6309.573445 % Displacing fluid Inj(Water)
        ' Column 57: Mratio(57) = 10^1.80 = 63.09573445.
        WOR1(1, 57) = 0.604009372      'WOR=1
        WOR1(2, 57) = 0.351509865      'WOR=5
        WOR1(3, 57) = 0.195296589      'WOR=25
        WOR1(4, 57) = 0.109670448      'WOR=100
        WOR1(5, 57) = 0.064369794
        WOR1(6, 57) = 0.036014915
        WOR1(7, 57) = 0.015798599
        WOR1(8, 57) = 0.014095993
        WOR1(9, 57) = 0.014095993
        'FIW=7079.45% - [WOR=1, 5, 25, 100]
        Mratio(58) = 70.79457844        '7079.457844 % Displacing fluid Inj(Water)
        ' Column 58: Mratio(58) = 10^1.85 = 70.79457844. Rows 7 and 8 still differ here (0.014929
        ' against 0.014535).
        WOR1(1, 58) = 0.596134728      'WOR=1
        WOR1(2, 58) = 0.347031477      'WOR=5
        WOR1(3, 58) = 0.191784879      'WOR=25
        WOR1(4, 58) = 0.107529411      'WOR=100
        WOR1(5, 58) = 0.063843804
        WOR1(6, 58) = 0.035781348
        WOR1(7, 58) = 0.014929008
        WOR1(8, 58) = 0.014534882
        WOR1(9, 58) = 0.014534882
        'FIW=7943.28% - [WOR=1, 5, 25, 100]
        Mratio(59) = 79.43282347        '7943.282347 % Displacing fluid Inj(Water)
        ' Column 59: Mratio(59) = 10^1.90 = 79.43282347.
        WOR1(1, 59) = 0.588176901      'WOR=1
        WOR1(2, 59) = 0.342683575      'WOR=5
        WOR1(3, 59) = 0.188496262      'WOR=25
        WOR1(4, 59) = 0.105664642      'WOR=100
        WOR1(5, 59) = 0.063517311
        WOR1(6, 59) = 0.035679878
        ' From column 59 on, rows 7, 8 and 9 are equal (0.014072386 here). Bracketing a value
        ' between any two of them gives the same result.
        WOR1(7, 59) = 0.014072386
        WOR1(8, 59) = 0.014072386
        WOR1(9, 59) = 0.014072386
        'FIW=8912.51% - [WOR=1, 5, 25, 100]
        Mratio(60) = 89.12509381        '8912.509381 % Displacing fluid Inj(Water)
        ' Column 60: Mratio(60) = 10^1.95 = 89.12509381.
        WOR1(1, 60) = 0.579988247      'WOR=1
        WOR1(2, 60) = 0.33842894       'WOR=5
        WOR1(3, 60) = 0.185392677      'WOR=25
        WOR1(4, 60) = 0.104048258      'WOR=100
        WOR1(5, 60) = 0.063363641
        WOR1(6, 60) = 0.035695358
        WOR1(7, 60) = 0.013228764
        WOR1(8, 60) = 0.013228764
        WOR1(9, 60) = 0.013228764
        'FIW=10000% - [WOR=1, 5, 25, 100]
        'Here is the Water Breakthrough with FIW(Ratio)=100
        '[OOIP/100 = PV]
        Mratio(61) = 100                '10000 % Displacing fluid Inj(Water)
        ' Column 61: Mratio(61) = 10^2 = 100, the last column. It is the top of the grid; a column
        ' index above 61 is outside every table filled here.
        WOR1(1, 61) = 0.571401423      'WOR=1
        WOR1(2, 61) = 0.334236014      'WOR=5
        WOR1(3, 61) = 0.182440323      'WOR=25
        WOR1(4, 61) = 0.102654639      'WOR=100
        WOR1(5, 61) = 0.063357995
        WOR1(6, 61) = 0.035814114
        WOR1(7, 61) = 0.012398452
        WOR1(8, 61) = 0.012398452
        WOR1(9, 61) = 0.012398452
        'Fractional Flow for FIW=100% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1
        WOR5(1, 1) = 1
        ' WOR5 has ten rows per column, though its header lists eleven saturation steps; WOR5(11,
        ' k) is never assigned here. WOR5(1, 1), on the line above, is exactly 1. The column
        ' labels in these blocks run from a ratio of 1 at column 1 to 1000 at column 61, twenty
        ' columns per tenfold step, the same spacing as Mratio.
        WOR5(2, 1) = 0.958572843
        WOR5(3, 1) = 0.917911041
        WOR5(4, 1) = 0.867576258
        WOR5(5, 1) = 0.801040412
        WOR5(6, 1) = 0.704073315
        WOR5(7, 1) = 0.581879828
        WOR5(8, 1) = 0.434033896
        WOR5(9, 1) = 0.285796052
        ' Row 10 is the last WOR5 row. Across the columns it shrinks by orders of magnitude, down
        ' to 0.000000942252 (9.42252E−07) at column 61, but it never reaches 0.
        WOR5(10, 1) = 0.150626453
        'Fractional Flow for FIW=112.2% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1.122018454
        WOR5(1, 2) = 0.998831645
        ' Row 1 of WOR5 falls in every column after the first, from 1 at column 1 to 0.7653 at
        ' column 61.
        WOR5(2, 2) = 0.958568453
        ' Row 3 rises from column 1 to here (0.917911 to 0.918158) before falling. Rows of WOR5
        ' are therefore not strictly falling across the columns, and a search along a row cannot
        ' assume they are.
        WOR5(3, 2) = 0.918158026
        WOR5(4, 2) = 0.865983501
        WOR5(5, 2) = 0.799977062
        WOR5(6, 2) = 0.701643417
        WOR5(7, 2) = 0.579880739
        WOR5(8, 2) = 0.433020963
        WOR5(9, 2) = 0.285196361
        WOR5(10, 2) = 0.15061778
        'Fractional Flow for FIW=125.89% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1.258925412
        WOR5(1, 3) = 0.997647292
        WOR5(2, 3) = 0.958432215
        WOR5(3, 3) = 0.918130249
        WOR5(4, 3) = 0.863851857
        WOR5(5, 3) = 0.798403569
        WOR5(6, 3) = 0.699034727
        WOR5(7, 3) = 0.577550927
        WOR5(8, 3) = 0.431607279
        WOR5(9, 3) = 0.284262918
        WOR5(10, 3) = 0.15050301
        'Fractional Flow for FIW=141.25% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1.412537545
        WOR5(1, 4) = 0.996745857
        WOR5(2, 4) = 0.958158161
        WOR5(3, 4) = 0.917811047
        WOR5(4, 4) = 0.861291668
        WOR5(5, 4) = 0.796299404
        WOR5(6, 4) = 0.696232269
        WOR5(7, 4) = 0.574864869
        WOR5(8, 4) = 0.429765382
        WOR5(9, 4) = 0.282968798
        WOR5(10, 4) = 0.150235264
        'Fractional Flow for FIW=158.48% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1.584893192
        WOR5(1, 5) = 0.996030281
        WOR5(2, 5) = 0.957739809
        WOR5(3, 5) = 0.917183147
        WOR5(4, 5) = 0.858398115
        WOR5(5, 5) = 0.793645518
        WOR5(6, 5) = 0.693216576
        WOR5(7, 5) = 0.571795852
        WOR5(8, 5) = 0.427466998
        WOR5(9, 5) = 0.281287436
        WOR5(10, 5) = 0.149768385
        'Fractional Flow for FIW=177.83% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1.77827941
        WOR5(1, 6) = 0.995440546
        WOR5(2, 6) = 0.957170132
        WOR5(3, 6) = 0.916228689
        WOR5(4, 6) = 0.855249174
        WOR5(5, 6) = 0.790424649
        WOR5(6, 6) = 0.689963025
        WOR5(7, 6) = 0.568316055
        WOR5(8, 6) = 0.424683267
        WOR5(9, 6) = 0.279193145
        WOR5(10, 6) = 0.149057482
        'Fractional Flow for FIW=199.52% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1.995262315
        WOR5(1, 7) = 0.994937208
        WOR5(2, 7) = 0.956441521
        WOR5(3, 7) = 0.914929258
        WOR5(4, 7) = 0.851904111
        WOR5(5, 7) = 0.786621625
        WOR5(6, 7) = 0.686441253
        WOR5(7, 7) = 0.564396677
        WOR5(8, 7) = 0.421385038
        WOR5(9, 7) = 0.276661696
        WOR5(10, 7) = 0.148059607
        'Fractional Flow for FIW=223.87% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=2.238721139
        WOR5(1, 8) = 0.994492957
        WOR5(2, 8) = 0.955545751
        WOR5(3, 8) = 0.91326593
        WOR5(4, 8) = 0.848402557
        WOR5(5, 8) = 0.782223667
        WOR5(6, 8) = 0.682614732
        WOR5(7, 8) = 0.560008103
        WOR5(8, 8) = 0.417543253
        WOR5(9, 8) = 0.273670952
        WOR5(10, 8) = 0.146734552
        'Fractional Flow for FIW=251.19% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=2.511886432
        WOR5(1, 9) = 0.994087977
        WOR5(2, 9) = 0.954473942
        WOR5(3, 9) = 0.911219316
        WOR5(4, 9) = 0.844764161
        WOR5(5, 9) = 0.777220683
        WOR5(6, 9) = 0.678440554
        WOR5(7, 9) = 0.55512013
        WOR5(8, 9) = 0.413129426
        WOR5(9, 9) = 0.270201543
        WOR5(10, 9) = 0.14504574
        'Fractional Flow for FIW=281.83% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=2.818382931
        WOR5(1, 10) = 0.993707246
        WOR5(2, 10) = 0.953216522
        WOR5(3, 10) = 0.908769636
        WOR5(4, 10) = 0.840988844
        WOR5(5, 10) = 0.771605529
        WOR5(6, 10) = 0.673869507
        WOR5(7, 10) = 0.549702246
        WOR5(8, 10) = 0.408116227
        WOR5(9, 10) = 0.266237553
        WOR5(10, 10) = 0.142961193
        'Fractional Flow for FIW=316.2% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=3.16227766
        WOR5(1, 11) = 0.993338886
        WOR5(2, 11) = 0.951763185
        WOR5(3, 11) = 0.905896792
        WOR5(4, 11) = 0.837057615
        WOR5(5, 11) = 0.765374238
        WOR5(6, 11) = 0.668846474
        WOR5(7, 11) = 0.543723981
        WOR5(8, 11) = 0.40247818
        WOR5(9, 11) = 0.261767196
        WOR5(10, 11) = 0.140454532
        'Fractional Flow for FIW=354.81% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=3.548133892
        WOR5(1, 12) = 0.99297311
        WOR5(2, 12) = 0.950102852
        WOR5(3, 12) = 0.902580465
        WOR5(4, 12) = 0.832933938
        WOR5(5, 12) = 0.7585262
        WOR5(6, 12) = 0.663311231
        WOR5(7, 12) = 0.537155331
        WOR5(8, 12) = 0.396192482
        WOR5(9, 12) = 0.25678344
        WOR5(10, 12) = 0.137505972
        'Fractional Flow for FIW=398.1% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=3.981071706
        WOR5(1, 13) = 0.992601523
        WOR5(2, 13) = 0.948223625
        WOR5(3, 13) = 0.898800225
        WOR5(4, 13) = 0.828565589
        WOR5(5, 13) = 0.751064253
        WOR5(6, 13) = 0.657199646
        WOR5(7, 13) = 0.529967266
        WOR5(8, 13) = 0.389239942
        WOR5(9, 13) = 0.251284548
        WOR5(10, 13) = 0.134103275
        'Fractional Flow for FIW=446.68% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=4.466835922
        WOR5(1, 14) = 0.992216647
        WOR5(2, 14) = 0.946112749
        WOR5(3, 14) = 0.89453566
        WOR5(4, 14) = 0.823886949
        WOR5(5, 14) = 0.742994694
        WOR5(6, 14) = 0.650445296
        WOR5(7, 14) = 0.522132325
        WOR5(8, 14) = 0.381606023
        WOR5(9, 14) = 0.245274479
        WOR5(10, 14) = 0.130242594
        'Fractional Flow for FIW=501.18% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=5.011872336
        WOR5(1, 15) = 0.991811578
        WOR5(2, 15) = 0.943756572
        WOR5(3, 15) = 0.889766524
        WOR5(4, 15) = 0.818821668
        WOR5(5, 15) = 0.734327146
        WOR5(6, 15) = 0.642981464
        WOR5(7, 15) = 0.513625304
        WOR5(8, 15) = 0.373281983
        WOR5(9, 15) = 0.23876313
        WOR5(10, 15) = 0.125929164
        'Fractional Flow for FIW=562.34% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=5.623413252
        WOR5(1, 16) = 0.99137973
        WOR5(2, 16) = 0.941140502
        WOR5(3, 16) = 0.884472904
        WOR5(4, 16) = 0.813285613
        WOR5(5, 16) = 0.725074276
        WOR5(6, 16) = 0.634743467
        WOR5(7, 16) = 0.504424039
        WOR5(8, 16) = 0.364266071
        WOR5(9, 16) = 0.231766359
        WOR5(10, 16) = 0.121177795
        'Fractional Flow for FIW=630.96% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=6.309573445
        WOR5(1, 17) = 0.990914644
        WOR5(2, 17) = 0.938248979
        WOR5(3, 17) = 0.878635414
        WOR5(4, 17) = 0.80719002
        WOR5(5, 17) = 0.715251292
        WOR5(6, 17) = 0.625671215
        WOR5(7, 17) = 0.494510275
        WOR5(8, 17) = 0.354564742
        WOR5(9, 17) = 0.224305787
        WOR5(10, 17) = 0.116013097
        'Fractional Flow for FIW=707.95% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=7.079457844
        WOR5(1, 18) = 0.990409832
        WOR5(2, 18) = 0.935065438
        WOR5(3, 18) = 0.872235405
        WOR5(4, 18) = 0.800444751
        WOR5(5, 18) = 0.704875197
        WOR5(6, 18) = 0.615711896
        WOR5(7, 18) = 0.483870623
        WOR5(8, 18) = 0.344193831
        WOR5(9, 18) = 0.216408355
        WOR5(10, 18) = 0.110469413
        'Fractional Flow for FIW=794.33% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=7.943282347
        WOR5(1, 19) = 0.989858647
        WOR5(2, 19) = 0.931572292
        WOR5(3, 19) = 0.865255201
        WOR5(4, 19) = 0.792961573
        WOR5(5, 19) = 0.693963713
        WOR5(6, 19) = 0.604822648
        WOR5(7, 19) = 0.472497583
        WOR5(8, 19) = 0.333179609
        WOR5(9, 19) = 0.208105673
        WOR5(10, 19) = 0.104590427
        'Fractional Flow for FIW=891.25% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=8.912509381
        WOR5(1, 20) = 0.989254168
        WOR5(2, 20) = 0.927750915
        WOR5(3, 20) = 0.85767836
        WOR5(4, 20) = 0.784657359
        WOR5(5, 20) = 0.682533823
        WOR5(6, 20) = 0.592973068
        WOR5(7, 20) = 0.460390611
        WOR5(8, 20) = 0.321559643
        WOR5(9, 20) = 0.199433193
        WOR5(10, 20) = 0.098428415
        'Fractional Flow for FIW=1000% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=10
        WOR5(1, 21) = 0.988589097
        ' Column 21 of WOR5: by its header, a ratio of 10, two tenfold steps of twenty columns
        ' above column 1.
        WOR5(2, 21) = 0.923581642
        WOR5(3, 21) = 0.849489953
        WOR5(4, 21) = 0.775457117
        WOR5(5, 21) = 0.670599862
        WOR5(6, 21) = 0.580147425
        WOR5(7, 21) = 0.447557211
        WOR5(8, 21) = 0.309383365
        WOR5(9, 21) = 0.190429345
        WOR5(10, 21) = 0.092043161
        'Fractional Flow for FIW=1122% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=11.22018454
        WOR5(1, 22) = 0.987855664
        WOR5(2, 22) = 0.919043785
        WOR5(3, 22) = 0.840676869
        WOR5(4, 22) = 0.765296782
        WOR5(5, 22) = 0.658171094
        WOR5(6, 22) = 0.566346432
        WOR5(7, 22) = 0.43401399
        WOR5(8, 22) = 0.296712259
        WOR5(9, 22) = 0.181134777
        WOR5(10, 22) = 0.085500537
        'Fractional Flow for FIW=1258% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=12.58925412
        WOR5(1, 23) = 0.987045532
        WOR5(2, 23) = 0.914115669
        WOR5(3, 23) = 0.831228139
        WOR5(4, 23) = 0.75412567
        WOR5(5, 23) = 0.645248781
        WOR5(6, 23) = 0.551588481
        WOR5(7, 23) = 0.419787655
        WOR5(8, 23) = 0.283619582
        WOR5(9, 23) = 0.171591976
        WOR5(10, 23) = 0.0788708
        'Fractional Flow for FIW=1412.5% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=14.12537545
        WOR5(1, 24) = 0.986149702
        WOR5(2, 24) = 0.908774694
        WOR5(3, 24) = 0.821135275
        WOR5(4, 24) = 0.741908544
        WOR5(5, 24) = 0.63182281
        WOR5(6, 24) = 0.535910239
        WOR5(7, 24) = 0.404915865
        WOR5(8, 24) = 0.270189563
        WOR5(9, 24) = 0.161845616
        WOR5(10, 24) = 0.072226663
        'Fractional Flow for FIW=1584.9% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=15.84893192
        WOR5(1, 25) = 0.985158421
        WOR5(2, 25) = 0.902997426
        WOR5(3, 25) = 0.810392627
        WOR5(4, 25) = 0.728627233
        WOR5(5, 25) = 0.617868152
        WOR5(6, 25) = 0.519366579
        WOR5(7, 25) = 0.389447896
        WOR5(8, 25) = 0.25651604
        WOR5(9, 25) = 0.151944054
        WOR5(10, 25) = 0.065641206
        'Fractional Flow for FIW=1778% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=17.7827941
        WOR5(1, 26) = 0.984061087
        WOR5(2, 26) = 0.896759733
        WOR5(3, 26) = 0.79899775
        WOR5(4, 26) = 0.714281765
        WOR5(5, 26) = 0.603341701
        WOR5(6, 26) = 0.502029834
        WOR5(7, 26) = 0.373445032
        WOR5(8, 26) = 0.242700544
        WOR5(9, 26) = 0.141942364
        WOR5(10, 26) = 0.059185738
        'Fractional Flow for FIW=1995% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=19.95262315
        WOR5(1, 27) = 0.982846147
        WOR5(2, 27) = 0.890036958
        WOR5(3, 27) = 0.786951773
        WOR5(4, 27) = 0.698890972
        WOR5(5, 27) = 0.588180466
        WOR5(6, 27) = 0.4839884
        WOR5(7, 27) = 0.356980617
        WOR5(8, 27) = 0.228849888
        WOR5(9, 27) = 0.131907067
        WOR5(10, 27) = 0.052927685
        'Fractional Flow for FIW=2238% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=22.38721139
        WOR5(1, 28) = 0.981501001
        WOR5(2, 28) = 0.882804157
        WOR5(3, 28) = 0.774259766
        WOR5(4, 28) = 0.682492583
        WOR5(5, 28) = 0.572302642
        WOR5(6, 28) = 0.465344771
        WOR5(7, 28) = 0.340139703
        WOR5(8, 28) = 0.215073362
        WOR5(9, 28) = 0.121922015
        WOR5(10, 28) = 0.046928628
        'Fractional Flow for FIW=2511% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=25.11886432
        WOR5(1, 29) = 0.980011897
        WOR5(2, 29) = 0.875036394
        WOR5(3, 29) = 0.760931103
        WOR5(4, 29) = 0.665142775
        WOR5(5, 29) = 0.555613507
        WOR5(6, 29) = 0.44621309
        WOR5(7, 29) = 0.323018237
        WOR5(8, 29) = 0.201479667
        WOR5(9, 29) = 0.11209365
        WOR5(10, 29) = 0.041242573
        'Fractional Flow for FIW=2818% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=28.18382931
        WOR5(1, 30) = 0.97836383
        WOR5(2, 30) = 0.866709118
        WOR5(3, 30) = 0.746979803
        WOR5(4, 30) = 0.646915227
        WOR5(5, 30) = 0.538018146
        WOR5(6, 30) = 0.426716353
        WOR5(7, 30) = 0.305721755
        WOR5(8, 30) = 0.188173783
        WOR5(9, 30) = 0.102552384
        WOR5(10, 30) = 0.035914546
        'Fractional Flow for FIW=3162.3% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=31.6227766
        WOR5(1, 31) = 0.976540444
        WOR5(2, 31) = 0.857798623
        WOR5(3, 31) = 0.732424846
        WOR5(4, 31) = 0.62789969
        WOR5(5, 31) = 0.519442021
        WOR5(6, 31) = 0.406983389
        WOR5(7, 31) = 0.288363573
        WOR5(8, 31) = 0.175253939
        WOR5(9, 31) = 0.093446039
        WOR5(10, 31) = 0.030979582
        'Fractional Flow for FIW=3548.13% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=35.48133892
        WOR5(1, 32) = 0.974523933
        WOR5(2, 32) = 0.848282608
        WOR5(3, 32) = 0.717290448
        WOR5(4, 32) = 0.608200125
        WOR5(5, 32) = 0.499857902
        WOR5(6, 32) = 0.387145759
        WOR5(7, 32) = 0.271062497
        WOR5(8, 32) = 0.162808884
        WOR5(9, 32) = 0.084922966
        WOR5(10, 32) = 0.026462147
        'Fractional Flow for FIW=3981% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=39.81071706
        WOR5(1, 33) = 0.972294964
        WOR5(2, 33) = 0.838140848
        WOR5(3, 33) = 0.701606299
        WOR5(4, 33) = 0.587932475
        WOR5(5, 33) = 0.47931384
        WOR5(6, 33) = 0.36733472
        WOR5(7, 33) = 0.253940131
        WOR5(8, 33) = 0.150915617
        WOR5(9, 33) = 0.077107343
        WOR5(10, 33) = 0.022376016
        'Fractional Flow for FIW=4466.8% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=44.66835922
        WOR5(1, 34) = 0.969832602
        WOR5(2, 34) = 0.827355975
        WOR5(3, 34) = 0.68540773
        WOR5(4, 34) = 0.56722212
        WOR5(5, 34) = 0.457953135
        WOR5(6, 34) = 0.34767835
        WOR5(7, 34) = 0.237117852
        WOR5(8, 34) = 0.139637699
        WOR5(9, 34) = 0.070075157
        WOR5(10, 34) = 0.018724594
        'Fractional Flow for FIW=5011.87% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=50.11872336
        WOR5(1, 35) = 0.967114275
        WOR5(2, 35) = 0.815914397
        WOR5(3, 35) = 0.668735817
        WOR5(4, 35) = 0.546201107
        WOR5(5, 35) = 0.436016473
        WOR5(6, 35) = 0.328298965
        WOR5(7, 35) = 0.220713632
        WOR5(8, 35) = 0.129024216
        WOR5(9, 35) = 0.06384145
        WOR5(10, 35) = 0.015501647
        'Fractional Flow for FIW=5623.41% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=56.23413252
        WOR5(1, 36) = 0.964115766
        WOR5(2, 36) = 0.803807337
        WOR5(3, 36) = 0.651637411
        WOR5(4, 36) = 0.525005232
        WOR5(5, 36) = 0.413820872
        WOR5(6, 36) = 0.30931089
        WOR5(7, 36) = 0.204838831
        WOR5(8, 36) = 0.11910941
        WOR5(9, 36) = 0.05836446
        WOR5(10, 36) = 0.012692373
        'Fractional Flow for FIW=6309.57% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=63.09573445
        WOR5(1, 37) = 0.960811259
        WOR5(2, 37) = 0.791032001
        WOR5(3, 37) = 0.634165069
        WOR5(4, 37) = 0.503771057
        WOR5(5, 37) = 0.391718953
        WOR5(6, 37) = 0.290818635
        WOR5(7, 37) = 0.189595165
        WOR5(8, 37) = 0.109912946
        WOR5(9, 37) = 0.053563468
        WOR5(10, 37) = 0.010274749
        'Fractional Flow for FIW=7079.45% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=70.79457844
        WOR5(1, 38) = 0.957173454
        WOR5(2, 38) = 0.777592858
        WOR5(3, 38) = 0.616376901
        WOR5(4, 38) = 0.482632951
        WOR5(5, 38) = 0.370050534
        WOR5(6, 38) = 0.272915521
        WOR5(7, 38) = 0.175072025
        WOR5(8, 38) = 0.101440732
        WOR5(9, 38) = 0.049341324
        WOR5(10, 38) = 0.008221041
        'Fractional Flow for FIW=7943.28% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=79.43282347
        WOR5(1, 39) = 0.953173776
        WOR5(2, 39) = 0.763503018
        WOR5(3, 39) = 0.598336306
        WOR5(4, 39) = 0.461720245
        WOR5(5, 39) = 0.349101331
        WOR5(6, 39) = 0.255682738
        WOR5(7, 39) = 0.161344299
        WOR5(8, 39) = 0.093686189
        WOR5(9, 39) = 0.04560319
        WOR5(10, 39) = 0.006499402
        'Fractional Flow for FIW=8912.51% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=89.12509381
        WOR5(1, 40) = 0.948782691
        WOR5(2, 40) = 0.74878567
        WOR5(3, 40) = 0.580111611
        WOR5(4, 40) = 0.441154578
        WOR5(5, 40) = 0.32907901
        WOR5(6, 40) = 0.239188834
        WOR5(7, 40) = 0.148470839
        WOR5(8, 40) = 0.08663183
        WOR5(9, 40) = 0.042267575
        WOR5(10, 40) = 0.005075453
        'Fractional Flow for FIW=10000% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=100
        WOR5(1, 41) = 0.943970185
        ' Column 41 of WOR5: by its header, a ratio of 100.
        WOR5(2, 41) = 0.733475527
        WOR5(3, 41) = 0.561775605
        WOR5(4, 41) = 0.421047508
        WOR5(5, 41) = 0.310108718
        WOR5(6, 41) = 0.223489588
        WOR5(7, 41) = 0.136493647
        WOR5(8, 41) = 0.080251048
        WOR5(9, 41) = 0.039270155
        WOR5(10, 41) = 0.003913766
        'Fractional Flow for FIW=11220.2% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=112.2018454
        WOR5(1, 42) = 0.938706414
        WOR5(2, 42) = 0.717620226
        WOR5(3, 42) = 0.543404969
        WOR5(4, 42) = 0.401498468
        WOR5(5, 42) = 0.292243397
        WOR5(6, 42) = 0.208628236
        WOR5(7, 42) = 0.125437802
        WOR5(8, 42) = 0.074509964
        WOR5(9, 42) = 0.036562851
        WOR5(10, 42) = 0.002979183
        'Fractional Flow for FIW=12589.25% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=125.8925412
        WOR5(1, 43) = 0.932962574
        WOR5(2, 43) = 0.701281579
        WOR5(3, 43) = 0.525079613
        WOR5(4, 43) = 0.382593111
        WOR5(5, 43) = 0.275481583
        WOR5(6, 43) = 0.194635969
        WOR5(7, 43) = 0.115312112
        WOR5(8, 43) = 0.069369251
        WOR5(9, 43) = 0.034110742
        WOR5(10, 43) = 0.002237927
        'Fractional Flow for FIW=14125.37% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=141.2537545
        WOR5(1, 44) = 0.926712033
        WOR5(2, 44) = 0.684536603
        WOR5(3, 44) = 0.506881933
        WOR5(4, 44) = 0.364402094
        WOR5(5, 44) = 0.259786262
        WOR5(6, 44) = 0.181532679
        WOR5(7, 44) = 0.106110385
        WOR5(8, 44) = 0.064785853
        WOR5(9, 44) = 0.031888546
        WOR5(10, 44) = 0.001658459
        'Fractional Flow for FIW=15848.93% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=158.4893192
        WOR5(1, 45) = 0.919931749
        WOR5(2, 45) = 0.667478185
        WOR5(3, 45) = 0.488895988
        WOR5(4, 45) = 0.346980343
        WOR5(5, 45) = 0.245100947
        WOR5(6, 45) = 0.169327862
        WOR5(7, 45) = 0.097813211
        WOR5(8, 45) = 0.060714527
        WOR5(9, 45) = 0.029877528
        WOR5(10, 45) = 0.001212096
        'Fractional Flow for FIW=17782.9% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=177.827941
        WOR5(1, 46) = 0.912603995
        WOR5(2, 46) = 0.650215287
        WOR5(3, 46) = 0.471206629
        WOR5(4, 46) = 0.330366805
        WOR5(5, 46) = 0.231361487
        WOR5(6, 46) = 0.158021647
        WOR5(7, 46) = 0.090390091
        WOR5(8, 46) = 0.057109196
        WOR5(9, 46) = 0.028063146
        WOR5(10, 46) = 0.000873388
        'Fractional Flow for FIW=19952.6% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=199.5262315
        WOR5(1, 47) = 0.904718403
        WOR5(2, 47) = 0.632872559
        WOR5(3, 47) = 0.453898589
        WOR5(4, 47) = 0.314584696
        WOR5(5, 47) = 0.218503748
        WOR5(6, 47) = 0.147605884
        WOR5(7, 47) = 0.083801759
        WOR5(8, 47) = 0.053924069
        WOR5(9, 47) = 0.026433403
        WOR5(10, 47) = 0.000620267
        'Fractional Flow for FIW=22387.2% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=223.8721139
        WOR5(1, 48) = 0.896274299
        WOR5(2, 48) = 0.615589255
        WOR5(3, 48) = 0.437055558
        WOR5(4, 48) = 0.299642237
        WOR5(5, 48) = 0.206467992
        WOR5(6, 48) = 0.138065265
        WOR5(7, 48) = 0.078002529
        WOR5(8, 48) = 0.051114554
        WOR5(9, 48) = 0.02497777
        WOR5(10, 48) = 0.000434026
        'Fractional Flow for FIW=25118.9% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=251.1886432
        WOR5(1, 49) = 0.887283253
        WOR5(2, 49) = 0.598517368
        WOR5(3, 49) = 0.420759259
        WOR5(4, 49) = 0.285533855
        WOR5(5, 49) = 0.195200938
        WOR5(6, 49) = 0.129378417
        WOR5(7, 49) = 0.072942537
        WOR5(8, 49) = 0.048637954
        WOR5(9, 49) = 0.023686535
        WOR5(10, 49) = 0.000299145
        'Fractional Flow for FIW=28183.8% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=281.8382931
        WOR5(1, 50) = 0.877771735
        WOR5(2, 50) = 0.581818963
        WOR5(3, 50) = 0.405088557
        WOR5(4, 50) = 0.272241793
        WOR5(5, 50) = 0.184656373
        WOR5(6, 50) = 0.12151897
        WOR5(7, 50) = 0.068569773
        WOR5(8, 50) = 0.046453981
        WOR5(9, 50) = 0.022550431
        WOR5(10, 50) = 0.000203021
        'Fractional Flow for FIW=31622.77% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=316.227766
        WOR5(1, 51) = 0.867783681
        WOR5(2, 51) = 0.565662702
        WOR5(3, 51) = 0.390118613
        WOR5(4, 51) = 0.25973811
        WOR5(5, 51) = 0.174794924
        WOR5(6, 51) = 0.11445655
        WOR5(7, 51) = 0.064831818
        WOR5(8, 51) = 0.044525097
        WOR5(9, 51) = 0.021560453
        WOR5(10, 51) = 0.00013563
        'Fractional Flow for FIW=35481.34% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=354.8133892
        WOR5(1, 52) = 0.857382722
        WOR5(2, 52) = 0.550219671
        WOR5(3, 52) = 0.375920109
        WOR5(4, 52) = 0.247986973
        WOR5(5, 52) = 0.165583451
        WOR5(6, 52) = 0.108157695
        WOR5(7, 52) = 0.061677254
        WOR5(8, 52) = 0.04281672
        WOR5(9, 52) = 0.02070778
        ' Row 10 drops below 1E−04 from this column on (0.0000891646 here, 0.00013563 in column
        ' 51).
        WOR5(10, 52) = 0.0000891646
        'Fractional Flow for FIW=39810.72% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=398.1071706
        WOR5(1, 53) = 0.846653754
        WOR5(2, 53) = 0.535658651
        WOR5(3, 53) = 0.362558554
        WOR5(4, 53) = 0.236947191
        WOR5(5, 53) = 0.15699429
        WOR5(6, 53) = 0.102586693
        WOR5(7, 53) = 0.059056739
        WOR5(8, 53) = 0.041297311
        WOR5(9, 53) = 0.019983765
        WOR5(10, 53) = 0.0000576651
        'Fractional Flow for FIW=44668.36% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=446.6835922
        WOR5(1, 54) = 0.835703501
        WOR5(2, 54) = 0.522141063
        WOR5(3, 54) = 0.350093691
        WOR5(4, 54) = 0.226574911
        WOR5(5, 54) = 0.149004525
        WOR5(6, 54) = 0.097706311
        WOR5(7, 54) = 0.056923757
        WOR5(8, 54) = 0.039938371
        WOR5(9, 54) = 0.019379958
        WOR5(10, 54) = 0.0000366759
        'Fractional Flow for FIW=50118.72% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=501.1872336
        WOR5(1, 55) = 0.824659714
        WOR5(2, 55) = 0.50981587
        WOR5(3, 55) = 0.338579022
        WOR5(4, 55) = 0.21682638
        WOR5(5, 55) = 0.141595353
        WOR5(6, 55) = 0.09347845
        WOR5(7, 55) = 0.055235077
        WOR5(8, 55) = 0.038714367
        WOR5(9, 55) = 0.018888139
        WOR5(10, 55) = 0.000022933
        'Fractional Flow for FIW=56234.13% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=562.3413252
        WOR5(1, 56) = 0.813668731
        WOR5(2, 56) = 0.498814735
        WOR5(3, 56) = 0.328061443
        WOR5(4, 56) = 0.207660696
        WOR5(5, 56) = 0.134751575
        WOR5(6, 56) = 0.089864693
        WOR5(7, 56) = 0.053950977
        WOR5(8, 56) = 0.037602607
        WOR5(9, 56) = 0.018500354
        WOR5(10, 56) = 0.0000140935
        'Fractional Flow for FIW=63095.73% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=630.9573445
        WOR5(1, 57) = 0.802891241
        WOR5(2, 57) = 0.489247757
        WOR5(3, 57) = 0.318581003
        WOR5(4, 57) = 0.19904246
        WOR5(5, 57) = 0.128461237
        WOR5(6, 57) = 0.086826775
        WOR5(7, 57) = 0.053035267
        WOR5(8, 57) = 0.036583078
        WOR5(9, 57) = 0.018208953
        WOR5(10, 57) = 0.00000850968
        'Fractional Flow for FIW=70794.58% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=707.9457844
        WOR5(1, 58) = 0.792496303
        WOR5(2, 58) = 0.481200061
        WOR5(3, 58) = 0.310170789
        WOR5(4, 58) = 0.190944236
        WOR5(5, 58) = 0.122715398
        WOR5(6, 58) = 0.084326975
        WOR5(7, 58) = 0.052455172
        WOR5(8, 58) = 0.035638259
        WOR5(9, 58) = 0.018006616
        WOR5(10, 58) = 0.00000504675
        'Fractional Flow for FIW=79432.82% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=794.3282347
        WOR5(1, 59) = 0.782653939
        WOR5(2, 59) = 0.474729461
        WOR5(3, 59) = 0.302856923
        WOR5(4, 59) = 0.183348753
        WOR5(5, 59) = 0.117508039
        WOR5(6, 59) = 0.082328429
        WOR5(7, 59) = 0.052181118
        WOR5(8, 59) = 0.034752931
        WOR5(9, 59) = 0.017886371
        WOR5(10, 59) = 0.00000293886
        'Fractional Flow for FIW=89125.09% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=891.2509381
        WOR5(1, 60) = 0.773526849
        WOR5(2, 60) = 0.469865324
        WOR5(3, 60) = 0.296658675
        WOR5(4, 60) = 0.176250762
        WOR5(5, 60) = 0.112836101
        WOR5(6, 60) = 0.080795379
        WOR5(7, 60) = 0.052186457
        WOR5(8, 60) = 0.033913969
        WOR5(9, 60) = 0.01784161
        WOR5(10, 60) = 0.00000167987
        'Fractional Flow for FIW=100000% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1000
        WOR5(1, 61) = 0.765262007
        ' Last WOR5 column. Row 1 here is 0.7653, against 1 in column 1.
        WOR5(2, 61) = 0.466608683
        WOR5(3, 61) = 0.291588673
        WOR5(4, 61) = 0.169658498
        WOR5(5, 61) = 0.108699654
        WOR5(6, 61) = 0.079693371
        WOR5(7, 61) = 0.052447164
        WOR5(8, 61) = 0.033110144
        WOR5(9, 61) = 0.017866094
        ' Smallest value in WOR5, still above 0.
        WOR5(10, 61) = 0.000000942252
        'CumProduction as Ratio of = [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Water and Non-Water Breakthrough with FIW(Ratio)=100
        WOR25(1, 1) = 1
        ' WOR25 has eleven rows, one per RSw step. Row 1, set on the line above each block, is
        ' exactly 1 in columns 1 to 20 and first falls below 1 at column 21 (0.999952327).
        WOR25(2, 1) = 0.992005506
        WOR25(3, 1) = 0.969799912
        WOR25(4, 1) = 0.946447362
        WOR25(5, 1) = 0.902836576
        WOR25(6, 1) = 0.851700442
        WOR25(7, 1) = 0.786274031
        WOR25(8, 1) = 0.672774747
        WOR25(9, 1) = 0.513369865
        WOR25(10, 1) = 0.309878412
        ' Row 11 is the last WOR25 row. In WOR25 it reaches exactly 0 from column 39 on.
        WOR25(11, 1) = 0.168943178
        'Fractional Flow for FIW=112.2% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1.122018454
        WOR25(1, 2) = 1
        WOR25(2, 2) = 0.992309839
        WOR25(3, 2) = 0.969773283
        WOR25(4, 2) = 0.946623025
        WOR25(5, 2) = 0.903131799
        WOR25(6, 2) = 0.852279955
        WOR25(7, 2) = 0.785463977
        WOR25(8, 2) = 0.674247747
        WOR25(9, 2) = 0.512178241
        WOR25(10, 2) = 0.31068334
        WOR25(11, 2) = 0.168293739
        'Fractional Flow for FIW=125.89% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1.258925412
        WOR25(1, 3) = 1
        ' Row 2 of WOR25 rises from 0.992005506 in column 1 to 0.992445625 here at column 3, then
        ' falls. Its first columns do not shrink with the ratio.
        WOR25(2, 3) = 0.992445625
        WOR25(3, 3) = 0.969691409
        WOR25(4, 3) = 0.946611693
        WOR25(5, 3) = 0.903433219
        WOR25(6, 3) = 0.852448127
        WOR25(7, 3) = 0.784412425
        WOR25(8, 3) = 0.674385115
        WOR25(9, 3) = 0.510729574
        WOR25(10, 3) = 0.311016258
        WOR25(11, 3) = 0.167402224
        'Fractional Flow for FIW=141.25% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1.412537545
        WOR25(1, 4) = 1
        WOR25(2, 4) = 0.992437214
        WOR25(3, 4) = 0.969548068
        WOR25(4, 4) = 0.94640789
        WOR25(5, 4) = 0.903610712
        WOR25(6, 4) = 0.852178601
        WOR25(7, 4) = 0.783108197
        WOR25(8, 4) = 0.673619342
        WOR25(9, 4) = 0.509010895
        WOR25(10, 4) = 0.310860353
        WOR25(11, 4) = 0.166257797
        'Fractional Flow for FIW=158.48% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1.584893192
        WOR25(1, 5) = 1
        WOR25(2, 5) = 0.992305524
        WOR25(3, 5) = 0.969336647
        WOR25(4, 5) = 0.946006199
        WOR25(5, 5) = 0.903549991
        WOR25(6, 5) = 0.851447854
        WOR25(7, 5) = 0.7815387
        WOR25(8, 5) = 0.672255832
        WOR25(9, 5) = 0.507016301
        WOR25(10, 5) = 0.310200627
        WOR25(11, 5) = 0.164852423
        'Fractional Flow for FIW=177.83% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1.77827941
        WOR25(1, 6) = 1
        WOR25(2, 6) = 0.992068212
        WOR25(3, 6) = 0.969050124
        WOR25(4, 6) = 0.94540128
        WOR25(5, 6) = 0.903156694
        WOR25(6, 6) = 0.850236567
        WOR25(7, 6) = 0.779690005
        WOR25(8, 6) = 0.67048524
        WOR25(9, 6) = 0.504754591
        WOR25(10, 6) = 0.309024128
        WOR25(11, 6) = 0.163180353
        'Fractional Flow for FIW=199.52% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1.995262315
        WOR25(1, 7) = 1
        WOR25(2, 7) = 0.991739839
        WOR25(3, 7) = 0.968681046
        WOR25(4, 7) = 0.944587878
        WOR25(5, 7) = 0.902359062
        WOR25(6, 7) = 0.848531152
        WOR25(7, 7) = 0.777546908
        WOR25(8, 7) = 0.668400762
        WOR25(9, 7) = 0.502262544
        WOR25(10, 7) = 0.307320182
        WOR25(11, 7) = 0.161237815
        'Fractional Flow for FIW=223.87% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=2.238721139
        WOR25(1, 8) = 1
        WOR25(2, 8) = 0.991332032
        WOR25(3, 8) = 0.968221509
        WOR25(4, 8) = 0.943560837
        WOR25(5, 8) = 0.901109202
        WOR25(6, 8) = 0.846325358
        WOR25(7, 8) = 0.775092987
        WOR25(8, 8) = 0.666018492
        WOR25(9, 8) = 0.499622516
        WOR25(10, 8) = 0.305080618
        WOR25(11, 8) = 0.15902282
        'Fractional Flow for FIW=251.19% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=2.511886432
        WOR25(1, 9) = 1
        WOR25(2, 9) = 0.990853628
        WOR25(3, 9) = 0.96766314
        WOR25(4, 9) = 0.942315107
        WOR25(5, 9) = 0.899382929
        WOR25(6, 9) = 0.843621802
        WOR25(7, 9) = 0.772310652
        WOR25(8, 9) = 0.663299049
        WOR25(9, 9) = 0.496964903
        WOR25(10, 9) = 0.302299988
        WOR25(11, 9) = 0.156535024
        'Fractional Flow for FIW=281.83% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=2.818382931
        WOR25(1, 10) = 1
        WOR25(2, 10) = 0.990310826
        WOR25(3, 10) = 0.966997071
        WOR25(4, 10) = 0.940845753
        WOR25(5, 10) = 0.897178295
        WOR25(6, 10) = 0.840433195
        WOR25(7, 10) = 0.769181199
        WOR25(8, 10) = 0.66016874
        WOR25(9, 10) = 0.49439176
        WOR25(10, 10) = 0.298975776
        WOR25(11, 10) = 0.15377563
        'Fractional Flow for FIW=316.2% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=3.16227766
        WOR25(1, 11) = 1
        WOR25(2, 11) = 0.989707332
        WOR25(3, 11) = 0.966213924
        WOR25(4, 11) = 0.93914795
        WOR25(5, 11) = 0.894512964
        WOR25(6, 11) = 0.836782991
        WOR25(7, 11) = 0.765684871
        WOR25(8, 11) = 0.656538818
        WOR25(9, 11) = 0.491770445
        WOR25(10, 11) = 0.295108589
        WOR25(11, 11) = 0.150747302
        'Fractional Flow for FIW=354.81% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=3.548133892
        WOR25(1, 12) = 1
        WOR25(2, 12) = 0.989044499
        WOR25(3, 12) = 0.965303785
        WOR25(4, 12) = 0.937216985
        WOR25(5, 12) = 0.891420618
        WOR25(6, 12) = 0.832705142
        WOR25(7, 12) = 0.761800923
        WOR25(8, 12) = 0.652321689
        WOR25(9, 12) = 0.4886328
        WOR25(10, 12) = 0.290702338
        WOR25(11, 12) = 0.147454097
        'Fractional Flow for FIW=398.1% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=3.981071706
        WOR25(1, 13) = 1
        WOR25(2, 13) = 0.988321464
        WOR25(3, 13) = 0.96425619
        WOR25(4, 13) = 0.935048236
        WOR25(5, 13) = 0.887946659
        WOR25(6, 13) = 0.82824265
        WOR25(7, 13) = 0.75750771
        WOR25(8, 13) = 0.647443288
        WOR25(9, 13) = 0.484527795
        WOR25(10, 13) = 0.285764386
        WOR25(11, 13) = 0.143901397
        'Fractional Flow for FIW=446.68% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=4.466835922
        WOR25(1, 14) = 1
        WOR25(2, 14) = 0.987535296
        WOR25(3, 14) = 0.963060103
        WOR25(4, 14) = 0.932637155
        WOR25(5, 14) = 0.884143452
        WOR25(6, 14) = 0.823444724
        WOR25(7, 14) = 0.752782783
        WOR25(8, 14) = 0.641851274
        WOR25(9, 14) = 0.479377965
        WOR25(10, 14) = 0.280305682
        WOR25(11, 14) = 0.140095846
        'Fractional Flow for FIW=501.18% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=5.011872336
        WOR25(1, 15) = 1
        WOR25(2, 15) = 0.986681123
        WOR25(3, 15) = 0.9617039
        WOR25(4, 15) = 0.929979228
        WOR25(5, 15) = 0.880065409
        WOR25(6, 15) = 0.818362554
        WOR25(7, 15) = 0.747603007
        WOR25(8, 15) = 0.635519029
        WOR25(9, 15) = 0.473350301
        WOR25(10, 15) = 0.274340848
        WOR25(11, 15) = 0.136045284
        'Fractional Flow for FIW=562.34% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=5.623413252
        WOR25(1, 16) = 1
        WOR25(2, 16) = 0.985752274
        WOR25(3, 16) = 0.960175353
        WOR25(4, 16) = 0.927069925
        WOR25(5, 16) = 0.875764177
        WOR25(6, 16) = 0.813043964
        WOR25(7, 16) = 0.741944707
        WOR25(8, 16) = 0.628445831
        WOR25(9, 16) = 0.466615121
        WOR25(10, 16) = 0.267888248
        WOR25(11, 16) = 0.13175868
        'Fractional Flow for FIW=630.96% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=6.309573445
        WOR25(1, 17) = 1
        WOR25(2, 17) = 0.984740413
        WOR25(3, 17) = 0.958461616
        WOR25(4, 17) = 0.923904628
        WOR25(5, 17) = 0.871284195
        WOR25(6, 17) = 0.807527523
        WOR25(7, 17) = 0.735783841
        WOR25(8, 17) = 0.620653823
        WOR25(9, 17) = 0.459269653
        WOR25(10, 17) = 0.260970007
        WOR25(11, 17) = 0.127246065
        'Fractional Flow for FIW=707.95% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=7.079457844
        WOR25(1, 18) = 1
        WOR25(2, 18) = 0.983635669
        WOR25(3, 18) = 0.956549215
        WOR25(4, 18) = 0.920478532
        WOR25(5, 18) = 0.866658854
        WOR25(6, 18) = 0.801836938
        WOR25(7, 18) = 0.729096204
        WOR25(8, 18) = 0.612182618
        WOR25(9, 18) = 0.45135436
        WOR25(10, 18) = 0.253611992
        WOR25(11, 18) = 0.122518456
        'Fractional Flow for FIW=794.33% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=7.943282347
        WOR25(1, 19) = 1
        WOR25(2, 19) = 0.982426769
        WOR25(3, 19) = 0.95442404
        WOR25(4, 19) = 0.916786523
        WOR25(5, 19) = 0.861907452
        WOR25(6, 19) = 0.795976616
        WOR25(7, 19) = 0.721857663
        WOR25(8, 19) = 0.603082486
        WOR25(9, 19) = 0.442880391
        WOR25(10, 19) = 0.245843741
        WOR25(11, 19) = 0.117587782
        'Fractional Flow for FIW=891.25% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=8.912509381
        WOR25(1, 20) = 1
        WOR25(2, 20) = 0.981101165
        WOR25(3, 20) = 0.952071338
        WOR25(4, 20) = 0.912823015
        WOR25(5, 20) = 0.857033077
        WOR25(6, 20) = 0.789929176
        WOR25(7, 20) = 0.71404444
        WOR25(8, 20) = 0.593407075
        WOR25(9, 20) = 0.433847328
        WOR25(10, 20) = 0.237698354
        WOR25(11, 20) = 0.112466802
        'Fractional Flow for FIW=1000% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=10
        WOR25(1, 21) = 0.999952327
        ' Column 21: WOR25(1, 21), on the line above, is 0.999952327, the first entry of row 1
        ' below 1.
        WOR25(2, 21) = 0.97964516
        WOR25(3, 21) = 0.94947572
        WOR25(4, 21) = 0.908581755
        WOR25(5, 21) = 0.852021529
        WOR25(6, 21) = 0.783655359
        WOR25(7, 21) = 0.705633428
        WOR25(8, 21) = 0.583206582
        WOR25(9, 21) = 0.424252485
        WOR25(10, 21) = 0.229212322
        WOR25(11, 21) = 0.107169022
        'Fractional Flow for FIW=1122% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=11.22018454
        WOR25(1, 22) = 0.998727397
        WOR25(2, 22) = 0.978044033
        WOR25(3, 22) = 0.94662116
        WOR25(4, 22) = 0.90405557
        WOR25(5, 22) = 0.846841293
        WOR25(6, 22) = 0.777096345
        WOR25(7, 22) = 0.696602554
        WOR25(8, 22) = 0.572522103
        WOR25(9, 22) = 0.414095537
        WOR25(10, 22) = 0.220425305
        WOR25(11, 22) = 0.101708608
        'Fractional Flow for FIW=1258% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=12.58925412
        WOR25(1, 23) = 0.997805331
        WOR25(2, 23) = 0.976282154
        WOR25(3, 23) = 0.943491009
        WOR25(4, 23) = 0.899236072
        WOR25(5, 23) = 0.841444542
        WOR25(6, 23) = 0.77017805
        WOR25(7, 23) = 0.686931187
        WOR25(8, 23) = 0.561381734
        WOR25(9, 23) = 0.403380844
        WOR25(10, 23) = 0.211379861
        WOR25(11, 23) = 0.096100298
        'Fractional Flow for FIW=1412.5% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=14.12537545
        WOR25(1, 24) = 0.997101373
        WOR25(2, 24) = 0.974343107
        WOR25(3, 24) = 0.940068017
        WOR25(4, 24) = 0.894113301
        WOR25(5, 24) = 0.835769103
        WOR25(6, 24) = 0.7628167
        WOR25(7, 24) = 0.676600588
        WOR25(8, 24) = 0.549798734
        WOR25(9, 24) = 0.392118695
        WOR25(10, 24) = 0.202121113
        WOR25(11, 24) = 0.090359309
        'Fractional Flow for FIW=1584.9% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=15.84893192
        WOR25(1, 25) = 0.996540226
        WOR25(2, 25) = 0.972209797
        WOR25(3, 25) = 0.936334353
        WOR25(4, 25) = 0.888675313
        WOR25(5, 25) = 0.829741234
        WOR25(6, 25) = 0.754924854
        WOR25(7, 25) = 0.665594405
        WOR25(8, 25) = 0.537771824
        WOR25(9, 25) = 0.380326007
        WOR25(10, 25) = 0.192696374
        WOR25(11, 25) = 0.084501244
        'Fractional Flow for FIW=1778% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=17.7827941
        WOR25(1, 26) = 0.996055513
        WOR25(2, 26) = 0.969864565
        WOR25(3, 26) = 0.932271644
        WOR25(4, 26) = 0.88290771
        WOR25(5, 26) = 0.823279065
        WOR25(6, 26) = 0.746417125
        WOR25(7, 26) = 0.653899207
        WOR25(8, 26) = 0.525287455
        WOR25(9, 26) = 0.36802672
        WOR25(10, 26) = 0.183154709
        WOR25(11, 26) = 0.078542
        'Fractional Flow for FIW=1995% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=19.95262315
        WOR25(1, 27) = 0.995589236
        WOR25(2, 27) = 0.96728929
        WOR25(3, 27) = 0.927861023
        WOR25(4, 27) = 0.876793123
        WOR25(5, 27) = 0.816296478
        WOR25(6, 27) = 0.737215073
        WOR25(7, 27) = 0.641505055
        WOR25(8, 27) = 0.51232369
        WOR25(9, 27) = 0.355251985
        WOR25(10, 27) = 0.173546459
        WOR25(11, 27) = 0.072497673
        'Fractional Flow for FIW=2238% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=22.38721139
        WOR25(1, 28) = 0.995091244
        WOR25(2, 28) = 0.964465495
        WOR25(3, 28) = 0.92308318
        WOR25(4, 28) = 0.870310664
        WOR25(5, 28) = 0.808707223
        WOR25(6, 28) = 0.727250987
        WOR25(7, 28) = 0.628406094
        WOR25(8, 28) = 0.49885516
        WOR25(9, 28) = 0.342040175
        WOR25(10, 28) = 0.163922723
        WOR25(11, 28) = 0.066384461
        'Fractional Flow for FIW=2511% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=25.11886432
        WOR25(1, 29) = 0.994518691
        WOR25(2, 29) = 0.961374446
        WOR25(3, 29) = 0.917918434
        WOR25(4, 29) = 0.863435379
        WOR25(5, 29) = 0.800429029
        WOR25(6, 29) = 0.716470463
        WOR25(7, 29) = 0.614601167
        WOR25(8, 29) = 0.484858509
        WOR25(9, 29) = 0.328436712
        WOR25(10, 29) = 0.154334801
        WOR25(11, 29) = 0.060218577
        'Fractional Flow for FIW=2818% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=28.18382931
        WOR25(1, 30) = 0.9938355
        WOR25(2, 30) = 0.957997249
        WOR25(3, 30) = 0.912346814
        WOR25(4, 30) = 0.85613775
        WOR25(5, 30) = 0.791387487
        WOR25(6, 30) = 0.704833906
        WOR25(7, 30) = 0.600094426
        WOR25(8, 30) = 0.470317669
        WOR25(9, 30) = 0.314493722
        WOR25(10, 30) = 0.144833608
        WOR25(11, 30) = 0.054016151
        'Fractional Flow for FIW=3162.3% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=31.6227766
        WOR25(1, 31) = 0.993011824
        WOR25(2, 31) = 0.954314944
        WOR25(3, 31) = 0.906348155
        WOR25(4, 31) = 0.848383306
        WOR25(5, 31) = 0.7815195
        WOR25(6, 31) = 0.692317124
        WOR25(7, 31) = 0.584895929
        WOR25(8, 31) = 0.455228383
        WOR25(9, 31) = 0.300269504
        WOR25(10, 31) = 0.135469078
        WOR25(11, 31) = 0.047793149
        'Fractional Flow for FIW=3548.13% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=35.48133892
        WOR25(1, 32) = 0.992023509
        WOR25(2, 32) = 0.950308596
        WOR25(3, 32) = 0.899902212
        WOR25(4, 32) = 0.840132439
        WOR25(5, 32) = 0.770776124
        WOR25(6, 32) = 0.678911229
        WOR25(7, 32) = 0.569022208
        WOR25(8, 32) = 0.439601495
        WOR25(9, 32) = 0.285827811
        WOR25(10, 32) = 0.126289548
        WOR25(11, 32) = 0.041565281
        'Fractional Flow for FIW=3981% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=39.81071706
        WOR25(1, 33) = 0.990851558
        WOR25(2, 33) = 0.945959391
        WOR25(3, 33) = 0.892988783
        WOR25(4, 33) = 0.831340522
        WOR25(5, 33) = 0.759124643
        WOR25(6, 33) = 0.66462205
        WOR25(7, 33) = 0.552496775
        WOR25(8, 33) = 0.423464668
        WOR25(9, 33) = 0.271236965
        WOR25(10, 33) = 0.117341155
        WOR25(11, 33) = 0.035347923
        'Fractional Flow for FIW=4466.8% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=44.66835922
        WOR25(1, 34) = 0.98948159
        WOR25(2, 34) = 0.941248718
        WOR25(3, 34) = 0.88558786
        WOR25(4, 34) = 0.821958467
        WOR25(5, 34) = 0.746549804
        WOR25(6, 34) = 0.649469219
        WOR25(7, 34) = 0.535350555
        WOR25(8, 34) = 0.406862379
        WOR25(9, 34) = 0.256568817
        WOR25(10, 34) = 0.10866724
        WOR25(11, 34) = 0.029156038
        'Fractional Flow for FIW=5011.87% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=50.11872336
        WOR25(1, 35) = 0.987903303
        WOR25(2, 35) = 0.936158264
        WOR25(3, 35) = 0.877679791
        WOR25(4, 35) = 0.811933832
        WOR25(5, 35) = 0.733054148
        WOR25(6, 35) = 0.633485057
        WOR25(7, 35) = 0.517622203
        WOR25(8, 35) = 0.389854254
        WOR25(9, 35) = 0.24189758
        WOR25(10, 35) = 0.100307786
        WOR25(11, 35) = 0.023004103
        'Fractional Flow for FIW=5623.41% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=56.23413252
        WOR25(1, 36) = 0.98610994
        WOR25(2, 36) = 0.930670103
        WOR25(3, 36) = 0.869245456
        WOR25(4, 36) = 0.801212581
        WOR25(5, 36) = 0.71865745
        WOR25(6, 36) = 0.616713341
        WOR25(7, 36) = 0.499358308
        WOR25(8, 36) = 0.372511982
        WOR25(9, 36) = 0.227298568
        WOR25(10, 36) = 0.092298891
        WOR25(11, 36) = 0.016906042
        'Fractional Flow for FIW=6309.57% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=63.09573445
        WOR25(1, 37) = 0.984097744
        WOR25(2, 37) = 0.924766788
        WOR25(3, 37) = 0.860266474
        WOR25(4, 37) = 0.78974156
        WOR25(5, 37) = 0.703395325
        WOR25(6, 37) = 0.599208003
        WOR25(7, 37) = 0.480613423
        WOR25(8, 37) = 0.354915214
        WOR25(9, 37) = 0.2128469
        WOR25(10, 37) = 0.084672301
        WOR25(11, 37) = 0.010875165
        'Fractional Flow for FIW=7079.45% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=70.79457844
        WOR25(1, 38) = 0.981865429
        WOR25(2, 38) = 0.918431443
        WOR25(3, 38) = 0.850725414
        WOR25(4, 38) = 0.777471642
        WOR25(5, 38) = 0.687317114
        WOR25(6, 38) = 0.581031804
        WOR25(7, 38) = 0.461449939
        WOR25(8, 38) = 0.33714698
        WOR25(9, 38) = 0.198616181
        WOR25(10, 38) = 0.077455002
        ' This is the last non-zero row-11 entry. Row 11 drops from 0.0109 to 0.0049 to 0 over
        ' columns 37 to 39.
        WOR25(11, 38) = 0.004924112
        'Fractional Flow for FIW=7943.28% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=79.43282347
        WOR25(1, 39) = 0.979413634
        WOR25(2, 39) = 0.911647866
        WOR25(3, 39) = 0.840606028
        WOR25(4, 39) = 0.764361394
        WOR25(5, 39) = 0.670483187
        WOR25(6, 39) = 0.562254984
        WOR25(7, 39) = 0.441937753
        WOR25(8, 39) = 0.319289205
        WOR25(9, 39) = 0.184677247
        WOR25(10, 39) = 0.070668899
        ' Row 11 is exactly 0 from this column through column 61, the only zero entries in any
        ' table filled here. A quotient with it as divisor, or its logarithm, is undefined.
        WOR25(11, 39) = 0
        'Fractional Flow for FIW=8912.51% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=89.12509381
        WOR25(1, 40) = 0.976744391
        WOR25(2, 40) = 0.904400635
        WOR25(3, 40) = 0.829893506
        WOR25(4, 40) = 0.750380975
        WOR25(5, 40) = 0.652961854
        WOR25(6, 40) = 0.542953921
        WOR25(7, 40) = 0.422153738
        WOR25(8, 40) = 0.301418929
        WOR25(9, 40) = 0.171096982
        WOR25(10, 40) = 0.064330576
        WOR25(11, 40) = 0
        'Fractional Flow for FIW=10000% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=100
        WOR25(1, 41) = 0.973860585
        WOR25(2, 41) = 0.896675214
        WOR25(3, 41) = 0.818574733
        WOR25(4, 41) = 0.735515845
        WOR25(5, 41) = 0.634826099
        WOR25(6, 41) = 0.523209785
        WOR25(7, 41) = 0.402181011
        WOR25(8, 41) = 0.283605727
        WOR25(9, 41) = 0.157937269
        WOR25(10, 41) = 0.058451154
        WOR25(11, 41) = 0
        'Fractional Flow for FIW=11220.2% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=112.2018454
        WOR25(1, 42) = 0.970765417
        WOR25(2, 42) = 0.888458081
        WOR25(3, 42) = 0.806638563
        WOR25(4, 42) = 0.719769805
        WOR25(5, 42) = 0.616150342
        WOR25(6, 42) = 0.503107211
        WOR25(7, 42) = 0.382107997
        WOR25(8, 42) = 0.265910729
        WOR25(9, 42) = 0.145254104
        WOR25(10, 42) = 0.053036259
        WOR25(11, 42) = 0
        'Fractional Flow for FIW=12589.25% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=125.8925412
        WOR25(1, 43) = 0.967461863
        WOR25(2, 43) = 0.879736863
        WOR25(3, 43) = 0.7940761
        WOR25(4, 43) = 0.703166852
        WOR25(5, 43) = 0.597007464
        WOR25(6, 43) = 0.482733004
        WOR25(7, 43) = 0.3620273
        WOR25(8, 43) = 0.24838744
        WOR25(9, 43) = 0.133096883
        WOR25(10, 43) = 0.04808609
        WOR25(11, 43) = 0
        'Fractional Flow for FIW=14125.37% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=141.2537545
        WOR25(1, 44) = 0.963952143
        WOR25(2, 44) = 0.87050048
        WOR25(3, 44) = 0.780880976
        WOR25(4, 44) = 0.685751492
        WOR25(5, 44) = 0.577466301
        WOR25(6, 44) = 0.462174876
        WOR25(7, 44) = 0.342034427
        WOR25(8, 44) = 0.231084335
        WOR25(9, 44) = 0.1215079
        WOR25(10, 44) = 0.043595597
        WOR25(11, 44) = 0
        'Fractional Flow for FIW=15848.93% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=158.4893192
        WOR25(1, 45) = 0.960237176
        WOR25(2, 45) = 0.86073932
        WOR25(3, 45) = 0.767049638
        WOR25(4, 45) = 0.667587325
        WOR25(5, 45) = 0.557589783
        WOR25(6, 45) = 0.441520244
        WOR25(7, 45) = 0.322226369
        WOR25(8, 45) = 0.21404899
        WOR25(9, 45) = 0.110522035
        WOR25(10, 45) = 0.039554764
        WOR25(11, 45) = 0
        'Fractional Flow for FIW=17782.9% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=177.827941
        WOR25(1, 46) = 0.956316046
        WOR25(2, 46) = 0.850445427
        WOR25(3, 46) = 0.752581607
        WOR25(4, 46) = 0.648753996
        WOR25(5, 46) = 0.537433873
        WOR25(6, 46) = 0.420855103
        WOR25(7, 46) = 0.302700101
        WOR25(8, 46) = 0.197333274
        WOR25(9, 46) = 0.100166654
        WOR25(10, 46) = 0.035948995
        WOR25(11, 46) = 0
        'Fractional Flow for FIW=19952.62% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=199.5262315
        WOR25(1, 47) = 0.952185466
        WOR25(2, 47) = 0.83961272
        WOR25(3, 47) = 0.737479741
        WOR25(4, 47) = 0.629342871
        WOR25(5, 47) = 0.517047421
        WOR25(6, 47) = 0.400262978
        WOR25(7, 47) = 0.283551042
        WOR25(8, 47) = 0.180998918
        WOR25(9, 47) = 0.090461677
        WOR25(10, 47) = 0.032759585
        WOR25(11, 47) = 0
        'Fractional Flow for FIW=22387.2% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=223.8721139
        WOR25(1, 48) = 0.947839235
        WOR25(2, 48) = 0.828237246
        WOR25(3, 48) = 0.721750449
        WOR25(4, 48) = 0.60945199
        WOR25(5, 48) = 0.496472956
        WOR25(6, 48) = 0.379823989
        WOR25(7, 48) = 0.264871522
        WOR25(8, 48) = 0.165122669
        WOR25(9, 48) = 0.081419823
        WOR25(10, 48) = 0.029964271
        WOR25(11, 48) = 0
        'Fractional Flow for FIW=25118.86% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=251.1886432
        WOR25(1, 49) = 0.943267704
        WOR25(2, 49) = 0.816317472
        WOR25(3, 49) = 0.705403884
        WOR25(4, 49) = 0.58918092
        WOR25(5, 49) = 0.475748446
        WOR25(6, 49) = 0.359614026
        WOR25(7, 49) = 0.24674931
        WOR25(8, 49) = 0.14980012
        WOR25(9, 49) = 0.073046995
        WOR25(10, 49) = 0.027537848
        WOR25(11, 49) = 0
        'Fractional Flow for FIW=28183.8% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=281.8382931
        WOR25(1, 50) = 0.938457239
        WOR25(2, 50) = 0.803854625
        WOR25(3, 50) = 0.688454066
        WOR25(4, 50) = 0.568626075
        WOR25(5, 50) = 0.454909934
        WOR25(6, 50) = 0.339704051
        WOR25(7, 50) = 0.229266248
        WOR25(8, 50) = 0.135147354
        WOR25(9, 50) = 0.065342769
        WOR25(10, 50) = 0.025452824
        WOR25(11, 50) = 0
        'Fractional Flow for FIW=31622.77% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=316.227766
        WOR25(1, 51) = 0.933389679
        WOR25(2, 51) = 0.790853093
        WOR25(3, 51) = 0.670918934
        WOR25(4, 51) = 0.547876956
        WOR25(5, 51) = 0.433994959
        WOR25(6, 51) = 0.320159533
        WOR25(7, 51) = 0.21249705
        WOR25(8, 51) = 0.121299612
        WOR25(9, 51) = 0.058300982
        WOR25(10, 51) = 0.023680102
        WOR25(11, 51) = 0
        'Fractional Flow for FIW=35481.34% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=354.8133892
        WOR25(1, 52) = 0.928041804
        WOR25(2, 52) = 0.777320895
        WOR25(3, 52) = 0.652820283
        WOR25(4, 52) = 0.527013515
        WOR25(5, 52) = 0.413046563
        WOR25(6, 52) = 0.301040012
        WOR25(7, 52) = 0.196508281
        WOR25(8, 52) = 0.108406388
        WOR25(9, 52) = 0.051910363
        WOR25(10, 52) = 0.022189665
        WOR25(11, 52) = 0
        'Fractional Flow for FIW=39810.72% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=398.1071706
        WOR25(1, 53) = 0.922384792
        WOR25(2, 53) = 0.763270235
        WOR25(3, 53) = 0.634183514
        WOR25(4, 53) = 0.506104689
        WOR25(5, 53) = 0.392117688
        WOR25(6, 53) = 0.282398798
        WOR25(7, 53) = 0.181357555
        WOR25(8, 53) = 0.096622628
        WOR25(9, 53) = 0.046155204
        WOR25(10, 53) = 0.020951242
        WOR25(11, 53) = 0
        'Fractional Flow for FIW=44668.36% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=446.6835922
        WOR25(1, 54) = 0.916383683
        WOR25(2, 54) = 0.748718162
        WOR25(3, 54) = 0.615037089
        WOR25(4, 54) = 0.485207995
        WOR25(5, 54) = 0.371275708
        WOR25(6, 54) = 0.2642828
        WOR25(7, 54) = 0.167092976
        WOR25(8, 54) = 0.086096002
        WOR25(9, 54) = 0.041016039
        WOR25(10, 54) = 0.019934938
        WOR25(11, 54) = 0
        'Fractional Flow for FIW=50118.72% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=501.1872336
        WOR25(1, 55) = 0.909996844
        WOR25(2, 55) = 0.733687343
        WOR25(3, 55) = 0.595411402
        WOR25(4, 55) = 0.464369945
        WOR25(5, 55) = 0.350606808
        WOR25(6, 55) = 0.246732468
        WOR25(7, 55) = 0.153752815
        WOR25(8, 55) = 0.07695064
        WOR25(9, 55) = 0.036470306
        WOR25(10, 55) = 0.019111801
        WOR25(11, 55) = 0
        'Fractional Flow for FIW=56234.13% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=562.3413252
        WOR25(1, 56) = 0.903175426
        WOR25(2, 56) = 0.718206995
        WOR25(3, 56) = 0.575336416
        WOR25(4, 56) = 0.443627055
        WOR25(5, 56) = 0.330219943
        WOR25(6, 56) = 0.229781851
        WOR25(7, 56) = 0.141365424
        WOR25(8, 56) = 0.069268038
        WOR25(9, 56) = 0.032492985
        WOR25(10, 56) = 0.018454322
        WOR25(11, 56) = 0
        'Fractional Flow for FIW=63095.73% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=630.9573445
        WOR25(1, 57) = 0.895862832
        WOR25(2, 57) = 0.702313977
        WOR25(3, 57) = 0.554836177
        WOR25(4, 57) = 0.423007187
        WOR25(5, 57) = 0.310250081
        WOR25(6, 57) = 0.213458742
        WOR25(7, 57) = 0.12994938
        WOR25(8, 57) = 0.06306625
        WOR25(9, 57) = 0.029057196
        WOR25(10, 57) = 0.017936843
        WOR25(11, 57) = 0
        'Fractional Flow for FIW=70794.58% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=707.9457844
        WOR25(1, 58) = 0.887994173
        WOR25(2, 58) = 0.686054099
        WOR25(3, 58) = 0.533913944
        WOR25(4, 58) = 0.402531036
        WOR25(5, 58) = 0.290860473
        WOR25(6, 58) = 0.197784915
        WOR25(7, 58) = 0.119513821
        WOR25(8, 58) = 0.058278768
        WOR25(9, 58) = 0.026134743
        WOR25(10, 58) = 0.017535874
        WOR25(11, 58) = 0
        'Fractional Flow for FIW=79432.82% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=794.3282347
        WOR25(1, 59) = 0.879495738
        WOR25(2, 59) = 0.669483661
        WOR25(3, 59) = 0.512500746
        WOR25(4, 59) = 0.382213595
        WOR25(5, 59) = 0.272243723
        WOR25(6, 59) = 0.182776425
        WOR25(7, 59) = 0.110058972
        WOR25(8, 59) = 0.054734751
        WOR25(9, 59) = 0.023696612
        WOR25(10, 59) = 0.017230303
        WOR25(11, 59) = 0
        'Fractional Flow for FIW=89125.09% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=891.2509381
        WOR25(1, 60) = 0.870284448
        WOR25(2, 60) = 0.652671268
        WOR25(3, 60) = 0.490184433
        WOR25(4, 60) = 0.362065515
        WOR25(5, 60) = 0.254621463
        WOR25(6, 60) = 0.168443965
        WOR25(7, 60) = 0.101576799
        WOR25(8, 60) = 0.052142357
        WOR25(9, 60) = 0.0217134
        WOR25(10, 60) = 0.017001518
        WOR25(11, 60) = 0
        'Fractional Flow for FIW=100000% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1000
        WOR25(1, 61) = 0.860267323
        WOR25(2, 61) = 0.635699956
        WOR25(3, 61) = 0.461853612
        WOR25(4, 61) = 0.342094281
        WOR25(5, 61) = 0.238242516
        WOR25(6, 61) = 0.154793257
        WOR25(7, 61) = 0.094051783
        WOR25(8, 61) = 0.050076994
        WOR25(9, 61) = 0.020155699
        WOR25(10, 61) = 0.016833425
        ' Last WOR25 entry. Row 11 stays 0 to the end.
        WOR25(11, 61) = 0
        'Fractional Flow for FIW=100% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Water and Non-Water Breakthrough with FIW(Ratio)=100
        WOR100(1, 1) = 1
        ' WOR100 has eleven rows, like WOR25. Row 1, on the line above each block, is exactly 1 in
        ' columns 1 to 21 and first drops below 1 at column 22 (0.996811186). Row 2 already starts
        ' below 1, at 0.999683811.
        WOR100(2, 1) = 0.999683811
        WOR100(3, 1) = 0.993870239
        WOR100(4, 1) = 0.976393705
        WOR100(5, 1) = 0.955483059
        WOR100(6, 1) = 0.918316776
        WOR100(7, 1) = 0.864281607
        WOR100(8, 1) = 0.790612928
        WOR100(9, 1) = 0.671299958
        WOR100(10, 1) = 0.477794018
        ' Row 11 of WOR100 stays above 0 in every column; its lowest value is 0.003183751 at
        ' column 61. Unlike WOR25, no entry here is 0.
        WOR100(11, 1) = 0.27301174
        'Fractional Flow for FIW=112.2% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1.122018454
        WOR100(1, 2) = 1
        WOR100(2, 2) = 0.999624342
        WOR100(3, 2) = 0.992693667
        WOR100(4, 2) = 0.976806074
        WOR100(5, 2) = 0.95651813
        WOR100(6, 2) = 0.918533262
        WOR100(7, 2) = 0.865026019
        WOR100(8, 2) = 0.790509142
        WOR100(9, 2) = 0.671788485
        WOR100(10, 2) = 0.477288718
        WOR100(11, 2) = 0.267164322
        'Fractional Flow for FIW=125.89% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1.258925412
        WOR100(1, 3) = 1
        WOR100(2, 3) = 0.999542614
        WOR100(3, 3) = 0.991692392
        WOR100(4, 3) = 0.977102164
        ' Row 5 peaks here at column 3 (0.956739339, up from 0.955483059 in column 1) and falls
        ' afterwards.
        WOR100(5, 3) = 0.956739339
        WOR100(6, 3) = 0.918565685
        WOR100(7, 3) = 0.865214557
        WOR100(8, 3) = 0.790222505
        WOR100(9, 3) = 0.671609464
        WOR100(10, 3) = 0.475773124
        WOR100(11, 3) = 0.262628158
        'Fractional Flow for FIW=141.25% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1.412537545
        WOR100(1, 4) = 1
        WOR100(2, 4) = 0.999437711
        WOR100(3, 4) = 0.990845135
        WOR100(4, 4) = 0.977280595
        WOR100(5, 4) = 0.956415245
        WOR100(6, 4) = 0.91840885
        WOR100(7, 4) = 0.864982937
        WOR100(8, 4) = 0.789741068
        WOR100(9, 4) = 0.670850344
        WOR100(10, 4) = 0.473531686
        WOR100(11, 4) = 0.259081782
        'Fractional Flow for FIW=158.48% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1.584893192
        WOR100(1, 5) = 1
        WOR100(2, 5) = 0.999308673
        WOR100(3, 5) = 0.990130872
        ' Row 4 peaks here at column 5. It climbs from 0.976393705 in column 1 to 0.977339833,
        ' then falls, so a search along a WOR100 row cannot assume the values only fall with the
        ' column.
        WOR100(4, 5) = 0.977339833
        WOR100(5, 5) = 0.955741663
        WOR100(6, 5) = 0.918057437
        WOR100(7, 5) = 0.864439052
        WOR100(8, 5) = 0.789052353
        WOR100(9, 5) = 0.66959234
        WOR100(10, 5) = 0.47078735
        WOR100(11, 5) = 0.256254198
        'Fractional Flow for FIW=177.83% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1.77827941
        WOR100(1, 6) = 1
        WOR100(2, 6) = 0.999154485
        WOR100(3, 6) = 0.989528195
        WOR100(4, 6) = 0.977278185
        WOR100(5, 6) = 0.954855254
        WOR100(6, 6) = 0.917505993
        WOR100(7, 6) = 0.863663348
        WOR100(8, 6) = 0.788143353
        WOR100(9, 6) = 0.667908751
        WOR100(10, 6) = 0.467709433
        WOR100(11, 6) = 0.253919243
        'Fractional Flow for FIW=199.52% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1.995262315
        WOR100(1, 7) = 1
        WOR100(2, 7) = 0.998974078
        WOR100(3, 7) = 0.989015057
        WOR100(4, 7) = 0.977093791
        WOR100(5, 7) = 0.953845374
        WOR100(6, 7) = 0.916748932
        WOR100(7, 7) = 0.862710209
        WOR100(8, 7) = 0.787000537
        WOR100(9, 7) = 0.665863541
        WOR100(10, 7) = 0.464420921
        WOR100(11, 7) = 0.251890363
        'Fractional Flow for FIW=223.87% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=2.238721139
        WOR100(1, 8) = 1
        WOR100(2, 8) = 0.998766323
        WOR100(3, 8) = 0.988568801
        WOR100(4, 8) = 0.976784618
        WOR100(5, 8) = 0.952764316
        WOR100(6, 8) = 0.915780532
        WOR100(7, 8) = 0.861610197
        WOR100(8, 8) = 0.785609857
        WOR100(9, 8) = 0.663510211
        WOR100(10, 8) = 0.461005205
        WOR100(11, 8) = 0.250015776
        'Fractional Flow for FIW=251.19% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=2.511886432
        WOR100(1, 9) = 1
        WOR100(2, 9) = 0.998530027
        WOR100(3, 9) = 0.988166385
        WOR100(4, 9) = 0.976348453
        WOR100(5, 9) = 0.951636076
        WOR100(6, 9) = 0.914594932
        WOR100(7, 9) = 0.860372964
        WOR100(8, 9) = 0.783956763
        WOR100(9, 9) = 0.660890981
        WOR100(10, 9) = 0.457512278
        WOR100(11, 9) = 0.24817403
        'Fractional Flow for FIW=281.83% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=2.818382931
        WOR100(1, 10) = 1
        WOR100(2, 10) = 0.998263932
        WOR100(3, 10) = 0.987784762
        WOR100(4, 10) = 0.975782888
        WOR100(5, 10) = 0.950463787
        WOR100(6, 10) = 0.913186126
        WOR100(7, 10) = 0.858990648
        WOR100(8, 10) = 0.782026221
        WOR100(9, 10) = 0.658036301
        WOR100(10, 10) = 0.453964412
        WOR100(11, 10) = 0.246269911
        'Fractional Flow for FIW=316.2% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=3.16227766
        WOR100(1, 11) = 1
        WOR100(2, 11) = 0.997966702
        WOR100(3, 11) = 0.987401317
        WOR100(4, 11) = 0.975085317
        WOR100(5, 11) = 0.949235915
        WOR100(6, 11) = 0.911547965
        WOR100(7, 11) = 0.857441544
        WOR100(8, 11) = 0.779802742
        WOR100(9, 11) = 0.654964688
        WOR100(10, 11) = 0.450361336
        WOR100(11, 11) = 0.244230717
        'Fractional Flow for FIW=354.81% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=3.548133892
        WOR100(1, 12) = 1
        WOR100(2, 12) = 0.997636928
        WOR100(3, 12) = 0.986994343
        WOR100(4, 12) = 0.974252922
        WOR100(5, 12) = 0.947931366
        WOR100(6, 12) = 0.909674151
        WOR100(7, 12) = 0.855693858
        WOR100(8, 12) = 0.777270417
        WOR100(9, 12) = 0.651682895
        WOR100(10, 12) = 0.446684926
        WOR100(11, 12) = 0.242002859
        'Fractional Flow for FIW=398.1% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=3.981071706
        WOR100(1, 13) = 1
        WOR100(2, 13) = 0.997273114
        WOR100(3, 13) = 0.986543498
        WOR100(4, 13) = 0.973282662
        WOR100(5, 13) = 0.946523601
        WOR100(6, 13) = 0.907558233
        WOR100(7, 13) = 0.853709363
        WOR100(8, 13) = 0.774412953
        WOR100(9, 13) = 0.648186385
        WOR100(10, 13) = 0.442903442
        WOR100(11, 13) = 0.239548793
        'Fractional Flow for FIW=446.68% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=4.466835922
        WOR100(1, 14) = 1
        WOR100(2, 14) = 0.996873674
        WOR100(3, 14) = 0.986030217
        WOR100(4, 14) = 0.972171258
        WOR100(5, 14) = 0.94498386
        WOR100(6, 14) = 0.905193607
        WOR100(7, 14) = 0.851446775
        WOR100(8, 14) = 0.771213734
        WOR100(9, 14) = 0.644460107
        WOR100(10, 14) = 0.438975323
        WOR100(11, 14) = 0.236844257
        'Fractional Flow for FIW=501.18% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=5.011872336
        WOR100(1, 15) = 1
        WOR100(2, 15) = 0.996436924
        WOR100(3, 15) = 0.985438041
        WOR100(4, 15) = 0.970915184
        WOR100(5, 15) = 0.943283619
        WOR100(6, 15) = 0.902573509
        WOR100(7, 15) = 0.84886474
        WOR100(8, 15) = 0.767655874
        WOR100(9, 15) = 0.640479536
        WOR100(10, 15) = 0.43485255
        WOR100(11, 15) = 0.2338758
        'Fractional Flow for FIW=562.34% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=5.623413252
        WOR100(1, 16) = 1
        WOR100(2, 16) = 0.995961078
        WOR100(3, 16) = 0.984752866
        WOR100(4, 16) = 0.969510647
        WOR100(5, 16) = 0.941396354
        WOR100(6, 16) = 0.899691015
        WOR100(7, 16) = 0.845924299
        WOR100(8, 16) = 0.763722293
        WOR100(9, 16) = 0.636211949
        WOR100(10, 16) = 0.430483624
        WOR100(11, 16) = 0.230638594
        'Fractional Flow for FIW=630.96% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=6.309573445
        WOR100(1, 17) = 1
        WOR100(2, 17) = 0.995444235
        WOR100(3, 17) = 0.983963077
        WOR100(4, 17) = 0.967953573
        WOR100(5, 17) = 0.939298721
        WOR100(6, 17) = 0.896539036
        WOR100(7, 17) = 0.842590781
        WOR100(8, 17) = 0.759395804
        WOR100(9, 17) = 0.631617898
        WOR100(10, 17) = 0.425816148
        WOR100(11, 17) = 0.227134512
        'Fractional Flow for FIW=707.95% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=7.079457844
        WOR100(1, 18) = 1
        WOR100(2, 18) = 0.99488437
        WOR100(3, 18) = 0.983059575
        WOR100(4, 18) = 0.966239588
        WOR100(5, 18) = 0.936971227
        WOR100(6, 18) = 0.893110316
        WOR100(7, 18) = 0.838835079
        WOR100(8, 18) = 0.754659203
        WOR100(9, 18) = 0.626652833
        WOR100(10, 18) = 0.420799049
        WOR100(11, 18) = 0.223370453
        'Fractional Flow for FIW=794.33% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=7.943282347
        WOR100(1, 19) = 1
        WOR100(2, 19) = 0.994279328
        WOR100(3, 19) = 0.982035693
        WOR100(4, 19) = 0.964363999
        WOR100(5, 19) = 0.934398483
        WOR100(6, 19) = 0.889397428
        WOR100(7, 19) = 0.83463432
        WOR100(8, 19) = 0.749495382
        WOR100(9, 19) = 0.621268834
        WOR100(10, 19) = 0.415384467
        WOR100(11, 19) = 0.219356908
        'Fractional Flow for FIW=891.25% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=8.912509381
        WOR100(1, 20) = 1
        WOR100(2, 20) = 0.993626812
        WOR100(3, 20) = 0.980887002
        WOR100(4, 20) = 0.962321772
        WOR100(5, 20) = 0.931569104
        WOR100(6, 20) = 0.885392769
        WOR100(7, 20) = 0.829971962
        WOR100(8, 20) = 0.743887453
        WOR100(9, 20) = 0.615416405
        WOR100(10, 20) = 0.409529307
        WOR100(11, 20) = 0.21510674
        'Fractional Flow for FIW=1000% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=10
        WOR100(1, 21) = 1
        WOR100(2, 21) = 0.992924366
        WOR100(3, 21) = 0.979611015
        WOR100(4, 21) = 0.960107509
        WOR100(5, 21) = 0.928475345
        WOR100(6, 21) = 0.88108856
        WOR100(7, 21) = 0.82483738
        WOR100(8, 21) = 0.737818883
        WOR100(9, 21) = 0.609046272
        WOR100(10, 21) = 0.403196497
        WOR100(11, 21) = 0.210634185
        'Fractional Flow for FIW=1122% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=11.22018454
        WOR100(1, 22) = 0.996811186
        ' Column 22: WOR100(1, 22), on the line above, is 0.996811186, the first entry of row 1
        ' below 1.
        WOR100(2, 22) = 0.992169369
        WOR100(3, 22) = 0.978206808
        WOR100(4, 22) = 0.957715419
        WOR100(5, 22) = 0.925112515
        WOR100(6, 22) = 0.876476841
        WOR100(7, 22) = 0.819225041
        WOR100(8, 22) = 0.731273645
        WOR100(9, 22) = 0.602111151
        WOR100(10, 22) = 0.396355965
        WOR100(11, 22) = 0.205954029
        'Fractional Flow for FIW=1258% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=12.58925412
        WOR100(1, 23) = 0.996353571
        WOR100(2, 23) = 0.991359015
        WOR100(3, 23) = 0.976674561
        WOR100(4, 23) = 0.955139298
        WOR100(5, 23) = 0.921478248
        WOR100(6, 23) = 0.871549467
        WOR100(7, 23) = 0.813133371
        WOR100(8, 23) = 0.724236383
        WOR100(9, 23) = 0.594567426
        WOR100(10, 23) = 0.388985338
        WOR100(11, 23) = 0.201080978
        'Fractional Flow for FIW=1412.5% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=14.12537545
        WOR100(1, 24) = 0.995979871
        WOR100(2, 24) = 0.990490299
        WOR100(3, 24) = 0.975015046
        WOR100(4, 24) = 0.952372488
        WOR100(5, 24) = 0.917571684
        WOR100(6, 24) = 0.866298106
        WOR100(7, 24) = 0.80656343
        WOR100(8, 24) = 0.716692591
        WOR100(9, 24) = 0.586376699
        WOR100(10, 24) = 0.381070419
        WOR100(11, 24) = 0.196029183
        'Fractional Flow for FIW=1584.9% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=15.84893192
        WOR100(1, 25) = 0.99564081
        WOR100(2, 25) = 0.989559998
        WOR100(3, 25) = 0.973229075
        WOR100(4, 25) = 0.94940785
        WOR100(5, 25) = 0.913392598
        WOR100(6, 25) = 0.860714235
        WOR100(7, 25) = 0.799517529
        WOR100(8, 25) = 0.708628806
        WOR100(9, 25) = 0.577507185
        WOR100(10, 25) = 0.372605416
        WOR100(11, 25) = 0.190811919
        'Fractional Flow for FIW=1778% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=17.7827941
        WOR100(1, 26) = 0.995318454
        WOR100(2, 26) = 0.988564651
        WOR100(3, 26) = 0.971316935
        WOR100(4, 26) = 0.946237727
        WOR100(5, 26) = 0.90894054
        WOR100(6, 26) = 0.854789138
        WOR100(7, 26) = 0.791997895
        WOR100(8, 26) = 0.700032808
        WOR100(9, 26) = 0.567934891
        WOR100(10, 26) = 0.363592989
        WOR100(11, 26) = 0.185441398
        'Fractional Flow for FIW=1995% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=19.95262315
        WOR100(1, 27) = 0.99500375
        WOR100(2, 27) = 0.987500539
        WOR100(3, 27) = 0.969277824
        WOR100(4, 27) = 0.942853897
        WOR100(5, 27) = 0.904214008
        WOR100(6, 27) = 0.848513899
        WOR100(7, 27) = 0.784005498
        WOR100(8, 27) = 0.690893837
        WOR100(9, 27) = 0.557644579
        WOR100(10, 27) = 0.354044093
        WOR100(11, 27) = 0.179928703
        'Fractional Flow for FIW=2238% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=22.38721139
        WOR100(1, 28) = 0.994691206
        WOR100(2, 28) = 0.986363656
        WOR100(3, 28) = 0.967109315
        WOR100(4, 28) = 0.939247538
        WOR100(5, 28) = 0.899209702
        WOR100(6, 28) = 0.841879403
        WOR100(7, 28) = 0.775539133
        WOR100(8, 28) = 0.681202813
        WOR100(9, 28) = 0.546630478
        WOR100(10, 28) = 0.343977672
        WOR100(11, 28) = 0.174283826
        'Fractional Flow for FIW=2511% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=25.11886432
        WOR100(1, 29) = 0.994377034
        WOR100(2, 29) = 0.985149685
        WOR100(3, 29) = 0.964806864
        WOR100(4, 29) = 0.935409171
        WOR100(5, 29) = 0.893921883
        WOR100(6, 29) = 0.834876332
        WOR100(7, 29) = 0.76659482
        WOR100(8, 29) = 0.670952564
        WOR100(9, 29) = 0.534896726
        WOR100(10, 29) = 0.333420197
        WOR100(11, 29) = 0.1685158
        'Fractional Flow for FIW=2818% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=28.18382931
        WOR100(1, 30) = 0.994058347
        WOR100(2, 30) = 0.983853966
        WOR100(3, 30) = 0.962363389
        WOR100(4, 30) = 0.931328609
        WOR100(5, 30) = 0.888341855
        WOR100(6, 30) = 0.827495158
        WOR100(7, 30) = 0.757165574
        WOR100(8, 30) = 0.660138058
        WOR100(9, 30) = 0.522457551
        WOR100(10, 30) = 0.322405084
        WOR100(11, 30) = 0.162632909
        'Fractional Flow for FIW=3162.3% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=31.6227766
        WOR100(1, 31) = 0.993732757
        WOR100(2, 31) = 0.982471459
        WOR100(3, 31) = 0.959768935
        WOR100(4, 31) = 0.926994899
        WOR100(5, 31) = 0.882457606
        WOR100(6, 31) = 0.819726146
        WOR100(7, 31) = 0.747241542
        WOR100(8, 31) = 0.648756631
        WOR100(9, 31) = 0.509337179
        WOR100(10, 31) = 0.310972005
        WOR100(11, 31) = 0.156642958
        'Fractional Flow for FIW=3548.13% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=35.48133892
        WOR100(1, 32) = 0.993398148
        WOR100(2, 32) = 0.980996707
        WOR100(3, 32) = 0.957010442
        WOR100(4, 32) = 0.922396252
        WOR100(5, 32) = 0.876253596
        WOR100(6, 32) = 0.811559345
        WOR100(7, 32) = 0.736810524
        WOR100(8, 32) = 0.636808212
        WOR100(9, 32) = 0.495569478
        WOR100(10, 32) = 0.299166112
        WOR100(11, 32) = 0.150553594
        'Fractional Flow for FIW=3981% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=39.81071706
        WOR100(1, 33) = 0.993052541
        WOR100(2, 33) = 0.979423794
        WOR100(3, 33) = 0.954071625
        WOR100(4, 33) = 0.917519977
        WOR100(5, 33) = 0.869710731
        WOR100(6, 33) = 0.80298459
        WOR100(7, 33) = 0.725858811
        WOR100(8, 33) = 0.624295539
        WOR100(9, 33) = 0.481197367
        WOR100(10, 33) = 0.287037198
        WOR100(11, 33) = 0.14437266
        'Fractional Flow for FIW=4466.8% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=44.66835922
        WOR100(1, 34) = 0.992694001
        WOR100(2, 34) = 0.977746288
        WOR100(3, 34) = 0.950932996
        WOR100(4, 34) = 0.912352397
        WOR100(5, 34) = 0.862806495
        WOR100(6, 34) = 0.793991493
        WOR100(7, 34) = 0.714372293
        WOR100(8, 34) = 0.61122436
        WOR100(9, 34) = 0.466271988
        WOR100(10, 34) = 0.27463881
        WOR100(11, 34) = 0.138108567
        'Fractional Flow for FIW=5011.87% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=50.11872336
        WOR100(1, 35) = 0.992320563
        WOR100(2, 35) = 0.975957194
        WOR100(3, 35) = 0.947572006
        WOR100(4, 35) = 0.90687876
        WOR100(5, 35) = 0.855515263
        WOR100(6, 35) = 0.784569448
        WOR100(7, 35) = 0.702337747
        WOR100(8, 35) = 0.597603613
        WOR100(9, 35) = 0.450851694
        WOR100(10, 35) = 0.262027332
        WOR100(11, 35) = 0.131770675
        'Fractional Flow for FIW=5623.41% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=56.23413252
        WOR100(1, 36) = 0.991930182
        WOR100(2, 36) = 0.974048883
        WOR100(3, 36) = 0.943963338
        WOR100(4, 36) = 0.901083148
        WOR100(5, 36) = 0.847808775
        WOR100(6, 36) = 0.774707622
        WOR100(7, 36) = 0.689744215
        WOR100(8, 36) = 0.583445583
        WOR100(9, 36) = 0.435000872
        WOR100(10, 36) = 0.249261069
        WOR100(11, 36) = 0.125369658
        'Fractional Flow for FIW=6309.57% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=63.09573445
        WOR100(1, 37) = 0.991520679
        WOR100(2, 37) = 0.972013021
        WOR100(3, 37) = 0.940079328
        WOR100(4, 37) = 0.894948362
        WOR100(5, 37) = 0.839656759
        WOR100(6, 37) = 0.764394954
        WOR100(7, 37) = 0.676584356
        WOR100(8, 37) = 0.568766026
        WOR100(9, 37) = 0.418788633
        WOR100(10, 37) = 0.236399335
        WOR100(11, 37) = 0.118917853
        'Fractional Flow for FIW=7079.45% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=70.79457844
        WOR100(1, 38) = 0.991089692
        WOR100(2, 38) = 0.96984049
        WOR100(3, 38) = 0.935890525
        WOR100(4, 38) = 0.88845581
        WOR100(5, 38) = 0.831027687
        WOR100(6, 38) = 0.753620153
        WOR100(7, 38) = 0.662855674
        WOR100(8, 38) = 0.553584259
        WOR100(9, 38) = 0.402287432
        WOR100(10, 38) = 0.22350158
        WOR100(11, 38) = 0.112429564
        'Fractional Flow for FIW=7943.28% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=79.43282347
        WOR100(1, 39) = 0.990634623
        WOR100(2, 39) = 0.967521284
        WOR100(3, 39) = 0.931366361
        WOR100(4, 39) = 0.881585373
        WOR100(5, 39) = 0.821889649
        WOR100(6, 39) = 0.742371696
        WOR100(7, 39) = 0.64856152
        WOR100(8, 39) = 0.537923203
        WOR100(9, 39) = 0.385571626
        WOR100(10, 39) = 0.210626571
        WOR100(11, 39) = 0.105921315
        'Fractional Flow for FIW=8912.51% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=89.12509381
        WOR100(1, 40) = 0.990152584
        WOR100(2, 40) = 0.965044411
        WOR100(3, 40) = 0.926475918
        WOR100(4, 40) = 0.874315263
        WOR100(5, 40) = 0.812211297
        WOR100(6, 40) = 0.730637825
        WOR100(7, 40) = 0.633711771
        WOR100(8, 40) = 0.521809387
        WOR100(9, 40) = 0.36871605
        WOR100(10, 40) = 0.197831633
        WOR100(11, 40) = 0.099412042
        'Fractional Flow for FIW=10000% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=100
        WOR100(1, 41) = 0.989640334
        WOR100(2, 41) = 0.962397756
        WOR100(3, 41) = 0.921188768
        WOR100(4, 41) = 0.866621866
        WOR100(5, 41) = 0.801962852
        WOR100(6, 41) = 0.718406544
        WOR100(7, 41) = 0.61832312
        WOR100(8, 41) = 0.505272894
        WOR100(9, 41) = 0.351794626
        WOR100(10, 41) = 0.185171998
        WOR100(11, 41) = 0.092923192
        'Fractional Flow for FIW=11220.2% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=112.2018454
        WOR100(1, 42) = 0.989094195
        WOR100(2, 42) = 0.959567943
        WOR100(3, 42) = 0.915475845
        WOR100(4, 42) = 0.858479568
        WOR100(5, 42) = 0.791117105
        WOR100(6, 42) = 0.70566562
        WOR100(7, 42) = 0.602418931
        WOR100(8, 42) = 0.488347256
        WOR100(9, 42) = 0.334879049
        WOR100(10, 42) = 0.172700258
        WOR100(11, 42) = 0.086478731
        'Fractional Flow for FIW=12589.25% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=125.8925412
        WOR100(1, 43) = 0.988509972
        WOR100(2, 43) = 0.956540165
        WOR100(3, 43) = 0.909310312
        WOR100(4, 43) = 0.849860568
        WOR100(5, 43) = 0.779650402
        WOR100(6, 43) = 0.692402577
        WOR100(7, 43) = 0.586028638
        WOR100(8, 43) = 0.471069286
        WOR100(9, 43) = 0.318037606
        WOR100(10, 43) = 0.160465945
        WOR100(11, 43) = 0.080105049
        'Fractional Flow for FIW=14125.37% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=141.2537545
        WOR100(1, 44) = 0.987882831
        WOR100(2, 44) = 0.953297984
        WOR100(3, 44) = 0.902668364
        WOR100(4, 44) = 0.840734678
        WOR100(5, 44) = 0.767543532
        WOR100(6, 44) = 0.678604698
        WOR100(7, 44) = 0.569186683
        WOR100(8, 44) = 0.453478862
        WOR100(9, 44) = 0.301334139
        WOR100(10, 44) = 0.14851527
        WOR100(11, 44) = 0.073830725
        'Fractional Flow for FIW=15848.93% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=158.4893192
        WOR100(1, 45) = 0.987207171
        WOR100(2, 45) = 0.949823105
        WOR100(3, 45) = 0.895529914
        WOR100(4, 45) = 0.831069106
        WOR100(5, 45) = 0.754782485
        WOR100(6, 45) = 0.664259024
        WOR100(7, 45) = 0.551931056
        WOR100(8, 45) = 0.435618634
        WOR100(9, 45) = 0.284827192
        WOR100(10, 45) = 0.136891032
        WOR100(11, 45) = 0.067686166
        'Fractional Flow for FIW=17782.9% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=177.827941
        WOR100(1, 46) = 0.986476444
        WOR100(2, 46) = 0.946095105
        WOR100(3, 46) = 0.887879086
        WOR100(4, 46) = 0.82082823
        WOR100(5, 46) = 0.741359013
        WOR100(6, 46) = 0.649352348
        WOR100(7, 46) = 0.534301481
        WOR100(8, 46) = 0.417533686
        WOR100(9, 46) = 0.26856937
        WOR100(10, 46) = 0.125632711
        WOR100(11, 46) = 0.061703082
        'Fractional Flow for FIW=19952.62% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=199.5262315
        WOR100(1, 47) = 0.985682943
        WOR100(2, 47) = 0.942091114
        WOR100(3, 47) = 0.879704432
        WOR100(4, 47) = 0.809973375
        WOR100(5, 47) = 0.72727093
        WOR100(6, 47) = 0.633871223
        WOR100(7, 47) = 0.516337361
        WOR100(8, 47) = 0.399271118
        WOR100(9, 47) = 0.252606908
        WOR100(10, 47) = 0.114776778
        WOR100(11, 47) = 0.055913799
        'Fractional Flow for FIW=22387.2% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=223.8721139
        WOR100(1, 48) = 0.98481752
        WOR100(2, 48) = 0.937785439
        WOR100(3, 48) = 0.870998784
        WOR100(4, 48) = 0.798462587
        WOR100(5, 48) = 0.712522079
        WOR100(6, 48) = 0.617801951
        WOR100(7, 48) = 0.498075591
        WOR100(8, 48) = 0.380879585
        WOR100(9, 48) = 0.236979492
        WOR100(10, 48) = 0.104357237
        WOR100(11, 48) = 0.050350387
        'Fractional Flow for FIW=25118.86% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=251.1886432
        WOR100(1, 49) = 0.983869225
        WOR100(2, 49) = 0.933149117
        WOR100(3, 49) = 0.861758636
        WOR100(4, 49) = 0.786250449
        WOR100(5, 49) = 0.697121893
        WOR100(6, 49) = 0.601130595
        WOR100(7, 49) = 0.479548378
        WOR100(8, 49) = 0.362408741
        WOR100(9, 49) = 0.221720292
        WOR100(10, 49) = 0.094406405
        WOR100(11, 49) = 0.045043591
        'Fractional Flow for FIW=28183.8% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=281.8382931
        WOR100(1, 50) = 0.982824829
        WOR100(2, 50) = 0.928149377
        WOR100(3, 50) = 0.851982936
        WOR100(4, 50) = 0.773287947
        WOR100(5, 50) = 0.681084471
        WOR100(6, 50) = 0.583842967
        WOR100(7, 50) = 0.4607812
        WOR100(8, 50) = 0.343908624
        WOR100(9, 50) = 0.206856248
        WOR100(10, 50) = 0.08495598
        WOR100(11, 50) = 0.040021545
        'Fractional Flow for FIW=31622.77% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=316.227766
        WOR100(1, 51) = 0.981668193
        WOR100(2, 51) = 0.922748996
        WOR100(3, 51) = 0.841671161
        WOR100(4, 51) = 0.759522463
        WOR100(5, 51) = 0.664427083
        WOR100(6, 51) = 0.565924642
        WOR100(7, 51) = 0.441791083
        WOR100(8, 51) = 0.32542892
        WOR100(9, 51) = 0.192408566
        WOR100(10, 51) = 0.076038379
        WOR100(11, 51) = 0.035308272
        'Fractional Flow for FIW=35481.34% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=354.8133892
        WOR100(1, 52) = 0.980379414
        WOR100(2, 52) = 0.916905519
        WOR100(3, 52) = 0.830820531
        WOR100(4, 52) = 0.744897976
        WOR100(5, 52) = 0.647168007
        WOR100(6, 52) = 0.547360949
        WOR100(7, 52) = 0.422585298
        WOR100(8, 52) = 0.307018064
        WOR100(9, 52) = 0.178393414
        WOR100(10, 52) = 0.067688403
        WOR100(11, 52) = 0.030921928
        'Fractional Flow for FIW=39810.72% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=398.1071706
        WOR100(1, 53) = 0.978933649
        WOR100(2, 53) = 0.910570309
        WOR100(3, 53) = 0.81942221
        WOR100(4, 53) = 0.729355628
        WOR100(5, 53) = 0.629323609
        WOR100(6, 53) = 0.528136983
        WOR100(7, 53) = 0.403160638
        WOR100(8, 53) = 0.288722078
        WOR100(9, 53) = 0.164822804
        WOR100(10, 53) = 0.059945215
        WOR100(11, 53) = 0.026872803
        'Fractional Flow for FIW=44668.36% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=446.6835922
        WOR100(1, 54) = 0.977299477
        WOR100(2, 54) = 0.903687387
        WOR100(3, 54) = 0.807456311
        WOR100(4, 54) = 0.71283493
        WOR100(5, 54) = 0.610904569
        WOR100(6, 54) = 0.508237608
        WOR100(7, 54) = 0.383503368
        WOR100(8, 54) = 0.270582891
        WOR100(9, 54) = 0.151705622
        WOR100(10, 54) = 0.052854681
        WOR100(11, 54) = 0.023161047
        'Fractional Flow for FIW=50118.72% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=501.1872336
        WOR100(1, 55) = 0.975436558
        WOR100(2, 55) = 0.896191992
        WOR100(3, 55) = 0.794885532
        WOR100(4, 55) = 0.695276088
        WOR100(5, 55) = 0.591911127
        WOR100(6, 55) = 0.487647471
        WOR100(7, 55) = 0.36358993
        WOR100(8, 55) = 0.252635619
        WOR100(9, 55) = 0.139048762
        WOR100(10, 55) = 0.04647207
        WOR100(11, 55) = 0.019774111
        'Fractional Flow for FIW=56234.13% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=562.3413252
        WOR100(1, 56) = 0.973292221
        WOR100(2, 56) = 0.888008805
        WOR100(3, 56) = 0.781647215
        WOR100(4, 56) = 0.676624283
        WOR100(5, 56) = 0.572327263
        WOR100(6, 56) = 0.466351025
        WOR100(7, 56) = 0.343388451
        WOR100(8, 56) = 0.234903534
        WOR100(9, 56) = 0.126858353
        WOR100(10, 56) = 0.040865143
        WOR100(11, 56) = 0.016683891
        'Fractional Flow for FIW=63095.73% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=630.9573445
        WOR100(1, 57) = 0.970796354
        WOR100(2, 57) = 0.879049712
        WOR100(3, 57) = 0.7676436
        WOR100(4, 57) = 0.656837525
        WOR100(5, 57) = 0.552113673
        WOR100(6, 57) = 0.444332598
        WOR100(7, 57) = 0.322861052
        WOR100(8, 57) = 0.217387265
        WOR100(9, 57) = 0.115141005
        WOR100(10, 57) = 0.036117657
        WOR100(11, 57) = 0.013843559
        'Fractional Flow for FIW=70794.58% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=707.9457844
        WOR100(1, 58) = 0.967853523
        WOR100(2, 58) = 0.869210989
        WOR100(3, 58) = 0.752730067
        WOR100(4, 58) = 0.635901204
        WOR100(5, 58) = 0.531199434
        WOR100(6, 58) = 0.421576593
        WOR100(7, 58) = 0.301966934
        WOR100(8, 58) = 0.200037395
        WOR100(9, 58) = 0.103905058
        WOR100(10, 58) = 0.032333287
        WOR100(11, 58) = 0.011184069
        'Fractional Flow for FIW=79432.82% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=794.3282347
        WOR100(1, 59) = 0.964330404
        WOR100(2, 59) = 0.858369707
        WOR100(3, 59) = 0.736701073
        WOR100(4, 59) = 0.613855795
        WOR100(5, 59) = 0.509472215
        WOR100(6, 59) = 0.398068403
        WOR100(7, 59) = 0.280666149
        WOR100(8, 59) = 0.182668093
        WOR100(9, 59) = 0.093161781
        WOR100(10, 59) = 0.029640003
        WOR100(11, 59) = 0.008610315
        'Fractional Flow for FIW=89125.09% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=891.2509381
        WOR100(1, 60) = 0.960034889
        WOR100(2, 60) = 0.846379112
        WOR100(3, 60) = 0.719273554
        WOR100(4, 60) = 0.590852051
        WOR100(5, 60) = 0.486766922
        WOR100(6, 60) = 0.3738034
        WOR100(7, 60) = 0.258923953
        WOR100(8, 60) = 0.164575453
        WOR100(9, 60) = 0.082926471
        WOR100(10, 60) = 0.028194914
        WOR100(11, 60) = 0.005996935
        'Fractional Flow for FIW=100000% - [WOR/RSw=1%,5%,10%,15%,20%,25%,30%,35%,40%,45%,50%]
        'Here is the Non-Water Breakthrough with FIW(Ratio)=1000
        WOR100(1, 61) = 0.954679673
        WOR100(2, 61) = 0.833062612
        WOR100(3, 61) = 0.700067474
        WOR100(4, 61) = 0.567268335
        WOR100(5, 61) = 0.462852615
        WOR100(6, 61) = 0.348628932
        WOR100(7, 61) = 0.236715576
        WOR100(8, 61) = 0.141097835
        WOR100(9, 61) = 0.073219432
        WOR100(10, 61) = 0.028189591
        ' Last value in WOR100 and the last assignment of the routine. Column 61 of every table is
        ' filled by this point.
        WOR100(11, 61) = 0.003183751
    End Sub
#End Region
End Class
