Imports System.Drawing
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' Holds the state shared across the program's forms: PVT fluid tables and gas compositions, layer
''' and intersect names, unit choices, chart colours, fonts and axis limits, plus license and trial
''' checks and numeric helpers. Check_Lic fills the public license strings through
''' LicenseXMLNodeValues and compares an encrypted digest, while Check_Trial keeps a run and day
''' countdown in the current user's registry, and either one closes frmMain when its check fails.
''' MEDFIT, ROFUNC and Sort work as a unit through the module fields X, Y, ARR, NPT, AA and ABDEV,
''' so MEDFIT must fill those fields before ROFUNC is called. FIT is a separate least-squares line
''' fit that can be weighted.
''' </summary>
Module Shared_Variables

  ''' <summary>
  ''' The year is read from the clock once, when the module is first initialised.
  ''' </summary>
  Public CopyRightString As String = "Copyright © 2005-" & Format(Now, "yyyy") & " SollaBex Ltd.  All rights reserved."
  ''' <summary>
  ''' The license file is looked for in the folder of the executable.
  ''' </summary>
  Public myLicenseFile As String = Application.StartupPath & "\License.dat"
  Public ItsThere As Boolean
  Public LICENSEDTO, COMPANY, PRODUCTID, VERSIONID, LICENSEID As String
  Public VERSIONNumber As Double = 1.5

  ''' <summary>
  ''' These per-fluid arrays take indices 0 to 300 and are indexed by the same fluid number.
  ''' </summary>
  Public PVTName(300) As String
  Public IntersectName(300) As String
  Public IntersectLabel(300) As String
  Public PressurePVT(300, 3) As Double
  Public TempPVT(300) As Double
  Public NoPVTFluids As Integer
  Public PVTSelect As Integer
  Public NoIntersects As Integer = 0
  Public NPT As Integer
  ''' <summary>
  ''' X and Y are 1-based copies of the data made by MEDFIT and read by ROFUNC; index 0 is unused.
  ''' </summary>
  Public X() As Double
  Public Y() As Double
  ''' <summary>
  ''' ROFUNC overwrites AA with the median intercept and ABDEV with the summed absolute deviation
  ''' each time it runs.
  ''' </summary>
  Public ABDEV, MGrad, CConst, AConst, BGrad, ABDEVD As Double
  Public ARR() As Double
  Public AA As Double
  Public SetAxisValue As Integer = 1
  Public ReportFontSize As Single
  Public ReportFont As String
  Public NoLayers As Integer = 0
  Public LayerName(300) As String
  Public DepthUnits As Integer = 0
  Public PressureUnits As Integer = 0
  Public TemperatureUnits As Integer = 0

  Public COne(300), C2(300), C3(300), C4(300), iC4(300), C5(300), iC5(300) As Single
  Public C6(300), C7(300), N2(300), CO2(300), H2S(300) As Single
  Public GasGrav(300), GasExp(300), Zfact(300), PsPr(300), PsTr(300) As Double
  Public ResT(300) As Double
  Public TVDSS As Integer = 1

  Public SelectGradient1, SelectGradient2 As Integer
  Public SelectedSeries As String
  Public CurrentMarkerStyle As Integer
  Public SelectMarker As Integer
  Public DelIntersect As Integer

  Public SharedPVTGradient As Double
  Public SharedPVTType As String

  Public MinXAxis, MaxXAxis, XAxisInterval As Double
  Public MinYAxis, MaxYAxis, YAxisInterval As Double
  Public MinXAxis2, MaxXAxis2, XAxisInterval2 As Double
  Public MinYAxis2, MaxYAxis2, YAxisInterval2 As Double
  Public AxisFormName, AxisGroupBoxName As String
  Public delLayer As Integer

  Public Template As String

  Public ChartBackColor, BackGradientEndColor As System.Drawing.Color
  Public ChartBackGradientType As GradientStyle
  Public ChartTitlesColor As System.Drawing.Color
  Public ChartAxisXLineColor, ChartAxisXMajorGridLineColor As System.Drawing.Color
  Public ChartAxisXLineStyle, ChartAxisXMajorGridLineStyle As ChartDashStyle
  Public ChartAxisXLineWidth, ChartAxisXMajorGridLineWidth As Integer
  Public ChartAxisYLineColor, ChartAxisYMajorGridLineColor As System.Drawing.Color
  Public ChartAxisYLineStyle, ChartAxisYMajorGridLineStyle As ChartDashStyle
  Public ChartAxisYLineWidth, ChartAxisYMajorGridLineWidth As Integer
  Public ChartBorderColor As System.Drawing.Color
  Public ChartBorderStyle As ChartDashStyle
  Public ChartBorderWidth As Integer
  Public ChartShadowOffset As Integer
  Public ChartChartBackColor, ChartBackGradientEndColor As System.Drawing.Color
  Public ChartLabelColor, ChartAxisLabelColor As System.Drawing.Color
  Public ChartChartBackGradientType As GradientStyle
  Public Transparent As Boolean

  Public AxisFontSize As Single
  Public AxisFont As String
  Public LegendFont As String
  Public LegendFontSize As Single
  Public LegendType As String
  Public LegendDock As String
  Public LegendAlign As String
  Public LegendPlace As String

  Public AxisUnits As Integer

  Public Series1MarkerStyle As Integer
  Public Series2MarkerStyle As Integer
  Public Series1MarkerColor As System.Drawing.Color
  Public Series2MarkerColor As System.Drawing.Color


  ''' <summary>
  ''' metretofeet is 1 / 0.3048 and bartopsi is 1 / psitobar, so a value converted one way and back
  ''' returns to itself.
  ''' </summary>
  Public Const feettometre As Double = 0.3048
  Public Const metretofeet As Double = 3.280839895013123
  Public Const psitobar As Double = 0.06894747
  Public Const bartopsi As Double = 14.503795425705976

  Public Function FileExists(ByRef FullFileName As String) As Boolean
    ' Opening for input raises an error when the file can't be opened, and On Error turns that
    ' into False; file number 1 is closed again on success.
    On Error GoTo HandleFileNotFound
    FileOpen(1, FullFileName, OpenMode.Input)
    FileClose(1)
    Return True

HandleFileNotFound:
    Return False

  End Function


  Sub Check_Lic()

    Dim Str As String
    Dim Enc As String
    Dim PO As Boolean = False

    Try
      ' The license globals are passed ByRef and filled here; any element missing from the XML
      ' leaves its variable as it was.
      Call LicenseXMLNodeValues(myLicenseFile, LICENSEDTO, COMPANY, PRODUCTID, VERSIONID, LICENSEID)

      If LICENSEDTO = Nothing Or COMPANY = Nothing Or PRODUCTID = Nothing Or VERSIONID = Nothing Or LICENSEID = Nothing Then
        PO = False
      End If

      ' These two steps drop the first and the last character, so "[ABC]" becomes "ABC"; an empty
      ' or missing ID makes Right throw, which the Catch turns into a message and a close.
      LICENSEID = CStr(Right(LICENSEID, Len(LICENSEID) - 1))
      LICENSEID = CStr(Left(LICENSEID, Len(LICENSEID) - 1))

      ' The digest takes company, product, licensee and version joined in that order, so changing
      ' the order changes Enc.
      Str = COMPANY & PRODUCTID & LICENSEDTO & VERSIONID
      Enc = Encryption.EnigmaEncrypt(Str)

      ' The license passes only if the trimmed ID equals the digest and the product ID begins with
      ' "250".
      If LICENSEID = Enc And Not LICENSEID = Nothing And Not VERSIONID = Nothing _
        And Left(PRODUCTID, 3) = "250" Then
        PO = True
      End If

      ' A product ID that is not exactly 12 characters fails even if every earlier test passed.
      If Not Len(PRODUCTID) = 12 Then
        PO = False
      End If

      If Not PO Then
        MsgBox("Invalid License information found in License.dat file." & vbCrLf & vbCrLf & _
               "If you have obtained the License Key legally" & vbCrLf & _
               "then please contact your customer support at : " & vbCrLf & vbCrLf & _
               "http://www.SollaBex.co.uk", _
               MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "License Validation Failed")
        frmMain.Close()
      End If

    Catch ex As Exception
      MsgBox(ex.Message)
      frmMain.Close()
    End Try


  End Sub

  Sub Check_Trial()

    Dim TDay, TDayS, TCount, TVDS As Integer
    Dim TVDay, TMonth2, TYear3, TMonth3, DateCheck As Integer
    Dim TF2 As frmSplash
    Dim Tremain, TyearR As String
    Dim Pword As String
    Dim Reg_Word, Reg_Word2, UnLockCode As String
    Dim RegValue As String
    Dim regkey As Object

    Try

      ' TMonth2 is the trial length in days added to the start day, and TCount is the starting
      ' number of runs.
      TMonth2 = 5
      TCount = 5

      ' A missing XCheck value means a first run, so the whole trial record is created below.
      RegValue = CStr(My.Computer.Registry.GetValue( _
        "HKEY_CURRENT_USER\Software\Adobe\Reader\PSSPDPT", "XCheck", Nothing))
      If RegValue = Nothing Then
        ' ToOADate counts days with a fraction and CInt rounds it, so a time after midday counts
        ' as the next day.
        TVDS = CInt(Now.ToOADate)
        ' The start day sits between a three-character prefix and a suffix; later code reads it
        ' back as the five characters after that prefix.
        UnLockCode = Encryption.EnigmaEncrypt("PSL" & TVDS & "PDPlot")
        ' TrialCheck holds the days and runs as two joined digits, read back later as the first
        ' and second characters.
        Reg_Word = Encryption.EnigmaEncrypt(TMonth2 & TCount)

        My.Computer.Registry.CurrentUser.CreateSubKey("Software\SollaBex\PDPlot")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SollaBex\PDPlot", _
                                      "TrialStart", CStr(TVDS), Microsoft.Win32.RegistryValueKind.String)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SollaBex\PDPlot", _
                                      "TrialCount", CStr(TCount), Microsoft.Win32.RegistryValueKind.String)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SollaBex\PDPlot", _
                                      "TrialPassword", UnLockCode, Microsoft.Win32.RegistryValueKind.String)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SollaBex\PDPlot", _
                                      "TrialCheck", Reg_Word, Microsoft.Win32.RegistryValueKind.String)


        ' A second encrypted copy of the start day is kept under another key and must match
        ' TrialStart on every run.
        Reg_Word2 = Encryption.EnigmaEncrypt(CStr(TVDS))
        My.Computer.Registry.CurrentUser.CreateSubKey("Software\Adobe\Reader\PSSPDPT")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Adobe\Reader\PSSPDPT", _
                                          "XCheck", Reg_Word2, Microsoft.Win32.RegistryValueKind.String)

      End If

      TVDay = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SollaBex\PDPlot", "TrialStart", Nothing))
      Pword = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SollaBex\PDPlot", "TrialPassword", Nothing))

      Dim Ctext, Vtext, DText As String

      DText = Encryption.EnigmaDecrypt(Pword)
      Ctext = DText.Substring(3, 5)

      ' A TrialStart value that differs from the day inside the encrypted password ends the
      ' program.
      If TVDay <> CInt(Ctext) Then
        MsgBox("Trial parameters have been manually modified. Therefore I'm Exiting !!!")
        frmMain.Close()
      End If

      ' Each launch uses one run, and the count never goes below zero.
      TCount = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SollaBex\PDPlot", "TrialCount", Nothing))
      If TCount > 0 Then
        TCount -= 1
      Else
        TCount = 0
      End If

      TDayS = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SollaBex\PDPlot", "TrialStart", Nothing)) + TMonth2
      TDay = TDayS - CInt(Now.ToOADate)

      ' TDayS is the expiry day; for a start day of 45000 and today 45002 it is 45005 and TDay is
      ' 3, clamped to 0 once expired.
      If TDayS - CInt(Now.ToOADate) > 0 Then
        TDay = TDayS - CInt(Now.ToOADate)
      Else
        TDay = 0
      End If


      Vtext = Encryption.EnigmaDecrypt(CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SollaBex\PDPlot", "TrialCheck", Nothing)))
      DateCheck = CInt(Encryption.EnigmaDecrypt(CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Adobe\Reader\PSSPDPT", "XCheck", Nothing))))

      ' Both values start at 5 and only fall, so one digit each is enough to hold them.
      TMonth3 = CInt(Vtext.Substring(0, 1))
      TYear3 = CInt(Vtext.Substring(1, 1))

      ' Moving the clock back makes TDay larger than the saved digit, which trips this check.
      If TMonth3 < TDay Then
        MsgBox("Trial parameters have been manually modified. Therefore I'm Exiting !!!")
        frmMain.Close()
      End If
      ' Raising TrialCount by hand makes the new count exceed the saved digit; with a saved 3, an
      ' edited count of 9 becomes 8 and fails.
      If TYear3 < TCount Then
        MsgBox("Trial parameters have been manually modified. Therefore I'm Exiting !!!")
        frmMain.Close()
      End If
      If DateCheck <> TVDay Then
        MsgBox("Trial parameters have been manually modified. Therefore I'm Exiting !!!")
        frmMain.Close()
      End If


      ' The splash shows the remaining runs and days modally, owned by frmMain.
      TF2 = New frmSplash()
      TF2.txtNoTrials.Text = CStr(TCount)
      TF2.txtNoDays.Text = CStr(TDay)

      TF2.ShowDialog(frmMain)

      Tremain = CStr(TDay)
      TyearR = CStr(TCount)
      ' The check digits are saved again with the new values, so 3 days and 2 runs store "32".
      Reg_Word = Encryption.EnigmaEncrypt(Tremain & TyearR)
      regkey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\SollaBex\PDPlot", True)
      regkey.SetValue("TrialCheck", Reg_Word, Microsoft.Win32.RegistryValueKind.String)
      regkey.SetValue("TrialCount", CStr(TCount), Microsoft.Win32.RegistryValueKind.String)
      ' The state is saved before this test, so the launch that brings runs or days to zero still
      ' shows the splash and then closes.
      If TCount <= 0 Or TDay <= 0 Then
        frmMain.Close()
      End If

    Catch ex As Exception
      MsgBox(ex.Message)
      frmMain.Close()
    End Try

  End Sub

  Sub LicenseXMLNodeValues(ByVal filename As String, ByRef LicensedTOValue As String, ByRef CompanyValue As String, ByRef ProductIDValue As String, ByRef VersionValue As String, ByRef LicenseIDValue As String)
    ' The reader is late-bound through Object, so its members are resolved at run time.
    Dim bookReader As Object = New System.Xml.XmlTextReader(filename)
    ' With whitespace skipped, the node after a start element is its text node, which is why one
    ' Read before taking Value is enough.
    bookReader.WhitespaceHandling = Xml.WhitespaceHandling.None
    ' With no resolver, external resources such as a referenced DTD are not fetched.
    bookReader.XmlResolver = Nothing

    ' Each of the five element names is matched only on its start tag; if a name appears twice,
    ' the last value wins.
    While bookReader.Read()
      If bookReader.Name.Equals("LicensedTO") AndAlso bookReader.IsStartElement Then
        bookReader.Read()
        LicensedTOValue = bookReader.Value
      ElseIf bookReader.Name.Equals("Company") AndAlso bookReader.IsStartElement Then
        bookReader.Read()
        CompanyValue = bookReader.Value
      ElseIf bookReader.Name.Equals("ProductID") AndAlso bookReader.IsStartElement Then
        bookReader.Read()
        ProductIDValue = bookReader.Value
      ElseIf bookReader.Name.Equals("Version") AndAlso bookReader.IsStartElement Then
        bookReader.Read()
        VersionValue = bookReader.Value
      ElseIf bookReader.Name.Equals("LicenseID") AndAlso bookReader.IsStartElement Then
        bookReader.Read()
        LicenseIDValue = bookReader.Value
      End If
    End While

    bookReader.close()

  End Sub

  Function DegCtoDegF(ByVal DegC As Double) As Double
    ' 100 °C gives 212 °F, and DegFtoDegC turns 212 back into 100.
    DegCtoDegF = DegC * 1.8 + 32
  End Function

  Function DegFtoDegC(ByVal DegF As Double) As Double
    DegFtoDegC = (DegF - 32) / 1.8
  End Function

  ''' <summary>
  ''' Fits y = A + B·x by least absolute deviation, with data at indices 1 to NDATA: it starts from
  ''' the least-squares slope, brackets a sign change of ROFUNC and halves the bracket; ABDEVD
  ''' returns the mean absolute deviation.
  ''' </summary>
  Sub MEDFIT(ByVal XD() As Double, ByVal YD() As Double, ByVal NDATA As Integer, ByRef A As Double, ByRef B As Double, ByRef ABDEVD As Double)

    Dim BB, B1, B2, F, F1, F2, SIGB, CHISQ As Double
    Dim DEL, SUMX, SUMY, SUMXY, SUMX2 As Double
    Dim I As Double


    ' The copies go into the module arrays because ROFUNC reads X, Y and NPT rather than taking
    ' parameters.
    ReDim X(NDATA)
    ReDim Y(NDATA)

    SUMX = 0
    SUMY = 0
    SUMX2 = 0
    SUMXY = 0

    For I = 1 To NDATA
      X(I) = XD(I)
      Y(I) = YD(I)
      SUMX += XD(I)
      SUMY += YD(I)
      SUMXY += XD(I) * YD(I)
      SUMX2 += XD(I) ^ 2
    Next I

    NPT = NDATA

    ' DEL is zero when all x values are equal, and the Double divisions then give infinite or NaN
    ' results instead of raising an error.
    DEL = NDATA * SUMX2 - SUMX ^ 2
    AA = (SUMX2 * SUMY - SUMX * SUMXY) / DEL
    BB = (NDATA * SUMXY - SUMX * SUMY) / DEL

    CHISQ = 0
    For I = 1 To NDATA
      CHISQ += (YD(I) - (AA + (BB * XD(I)))) ^ 2
    Next I
    ' SIGB, the least-squares standard error of the slope, sets the step size for the search.
    SIGB = Math.Sqrt(CHISQ / DEL)
    B1 = BB
    F1 = ROFUNC(B1)
    ' The first trial step is three standard errors in the direction given by the sign of F1.
    B2 = BB + Math.Abs(3.0# * SIGB) * Math.Sign(F1)
    F2 = ROFUNC(B2)
    ' Until the signs differ, the bracket moves forward by its own width each pass, because BB =
    ' 2·B2 − B1.
    Do While F1 * F2 > 0
      BB = 2 * B2 - B1
      B1 = B2
      F1 = F2
      B2 = BB
      F2 = ROFUNC(B2)
    Loop


    ' Halving stops once the bracket is narrower than 1% of the standard error, or when the
    ' midpoint can no longer differ from an end in floating point.
    SIGB = (0.01 * SIGB)
    Do While Math.Abs(B2 - B1) > SIGB

      BB = (B1 + B2) / 2
      If BB = B1 Or BB = B2 Then Exit Do
      F = ROFUNC(BB)
      If F * F1 >= 0 Then
        F1 = F
        B1 = BB
      Else
        F2 = F
        B2 = BB
      End If

    Loop
    ' The intercept is AA from the most recent ROFUNC call, and ABDEV also comes from that call.
    A = (AA)
    B = BB

    ABDEVD = (ABDEV / NDATA)

  End Sub

  ''' <summary>
  ''' For slope B it sorts the residuals y − B·x and sets AA to their median; it returns Σ x·sign(y
  ''' − B·x − AA), which changes sign at the least-absolute-deviation slope.
  ''' </summary>
  Function ROFUNC(ByVal B As Object)
    ReDim ARR(NPT)
    Dim NP1, NML1, NML2, I As Integer
    Dim D As Double
    Dim SUM As Double

    NP1 = NPT + 1
    ' For NPT = 4, NP1 = 5 gives the middle pair 2 and 3; for NPT = 5 both indices are 3, so the
    ' median is the middle element.
    NML1 = CInt(Int(NP1 / 2))
    NML2 = NP1 - NML1
    For I = 1 To NPT
      ARR(I) = (Y(I) - B * X(I))
    Next I

    Sort(NPT, ARR)

    AA = (0.5 * (ARR(NML1) + ARR(NML2)))
    SUM = 0
    ABDEV = 0
    For I = 1 To NPT

      D = (Y(I) - (B * X(I) + AA))
      ABDEV += Math.Abs(D)

      ' A residual of exactly zero has sign 0, so that point adds nothing to the sum.
      SUM = SUM + ((X(I)) * Math.Sign(D))

    Next I

    Return SUM

  End Function

  ''' <summary>
  ''' Heapsort of RA(1..N) into ascending order in place; index 0 is not used for the data.
  ''' </summary>
  Sub Sort(ByRef N As Integer, ByRef RA() As Double)

    Dim RRA As Double
    Dim J, IR, L, I As Integer

    ' L starts one above N\2, so the first sift starts at N\2, the last node that has a child.
    L = CInt((Int(N / 2)) + 1)
    IR = N

    Do
      ' While L > 1 the heap is being built; after that, each pass swaps the current maximum to
      ' RA(IR) and shrinks the heap.
      If L > 1 Then
        L = L - 1
        RRA = RA(L)
      Else
        RRA = RA(IR)
        RA(IR) = RA(1)
        IR = IR - 1
        If IR = 1 Then
          RA(1) = RRA
          Exit Do
        End If
      End If
      I = L
      J = L + L
      ' Sift down: take the larger child, and move it up while it exceeds RRA.
      Do While J <= IR
        If J < IR Then
          If RA(J) < RA(J + 1) Then J = J + 1
        End If
        If RRA < RA(J) Then
          RA(I) = RA(J)
          I = J
          J = J + J
        Else
          ' Setting J past IR ends the sift, because RRA has found its place.
          J = IR + 1
        End If
      Loop
      RA(I) = RRA

    Loop

  End Sub

  ''' <summary>
  ''' Insertion sort of AR(1..n) into ascending order that moves BR along with it, keeping each pair
  ''' together; equal keys keep their order.
  ''' </summary>
  Sub PIKSRT(ByVal n As Integer, ByRef AR() As Double, ByRef BR() As Double)

    Dim B, A As Double
    Dim J, I As Integer

    For J = 2 To n
      A = AR(J)
      B = BR(J)
      For I = J - 1 To 1 Step -1
        If AR(I) <= A Then Exit For
        AR(I + 1) = AR(I)
        BR(I + 1) = BR(I)
      Next I
      If AR(I) > A Then I = 0
      AR(I + 1) = A
      BR(I + 1) = B
    Next J

  End Sub

  ''' <summary>
  ''' Least-squares fit of y = A + B·x over indices 1 to NDATA, weighted by 1/SIG² when MWT is
  ''' non-zero; centring x on its weighted mean before the slope sums reduces round-off.
  ''' </summary>
  Sub FIT(ByVal X() As Double, ByVal Y() As Double, ByVal NDATA As Integer, ByVal SIG() As Double, ByVal MWT As Double, ByRef A As Double, ByRef B As Double, ByRef CHI2 As Double)

    Dim I As Integer

    Dim SIGA, SIGB, T, WT, SXOSS, SIGDAT, SUM, SX, SY, ST2, SS As Double

    SX = 0
    SY = 0
    ST2 = 0
    B = 0

    If MWT <> 0 Then
      SS = 0
      For I = 1 To NDATA
        WT = 1 / (SIG(I) ^ 2)
        SS += WT
        SX += X(I) * WT
        SY += Y(I) * WT
      Next I
    Else
      For I = 1 To NDATA
        SX += X(I)
        SY += Y(I)
      Next I
      SS = CSng(NDATA)
    End If

    SXOSS = SX / SS

    If MWT <> 0 Then

      For I = 1 To NDATA

        T = (X(I) - SXOSS) / SIG(I)
        ST2 += T * T
        B += T * Y(I) / SIG(I)

      Next I
    Else
      For I = 1 To NDATA

        T = X(I) - SXOSS
        ST2 += T * T
        B += T * Y(I)

      Next I

    End If

    ' Slope = Σt·y / Σt², and ST2 is zero when all x are equal; for (1,1), (2,3), (3,5)
    ' unweighted, t = −1, 0, 1, so B = 4/2 = 2.
    B /= ST2
    ' Continuing that example, A = (9 − 6·2)/3 = −1, and CHI2 then sums to 0.
    A = (SY - SX * B) / SS

    SIGA = Math.Sqrt((1 + SX * SX / (SS * ST2)) / SS)

    SIGB = Math.Sqrt(1 / ST2)

    CHI2 = 0

    If MWT = 0 Then
      For I = 1 To NDATA
        CHI2 += (Y(I) - A - B * X(I)) ^ 2
      Next I

      SIGDAT = 1

      SUM = Math.Sqrt(CHI2 / (NDATA - 2))
      SIGA *= SUM
      SIGB *= SUM
    Else
      For I = 1 To NDATA
        CHI2 += ((Y(I) - A - B * X(I)) / SIG(I)) ^ 2
      Next I
    End If

  End Sub

  ''' <summary>
  ''' Tabs and the listed punctuation become spaces and runs of spaces collapse to one, so
  ''' "a,(b)&lt;tab&gt;c" splits into "a", "b" and "c".
  ''' </summary>
  Function Split_String(ByVal InputText As String, Optional ByVal Delimiter As String = " ") As Object

    Dim CleanText As String = Trim(Replace(InputText, vbTab, " "))

    Dim I As Integer

    For I = 1 To Len("!?,;:""'()[]{}=")
      CleanText = Trim(Replace(CleanText, Mid("!?,;:""'()[]{}=", I, 1), " "))
    Next

    Do While InStr(CleanText, "  ") <> 0
      CleanText = Replace(CleanText, "  ", " ")
    Loop

    ' A delimiter that is one of the listed punctuation characters has already been replaced by a
    ' space, so splitting on it returns the cleaned text as one element.
    If Len(Delimiter) = 0 Then
      Return Split(CleanText, " ")
    Else
      Return Split(CleanText, Delimiter)
    End If

  End Function


End Module
