' Provides interpolation helpers and the file handling for the Craig–Geffen–Morse form. POLINT and
' RATINT estimate a value at X from 1-based tables by polynomial and rational interpolation, and
' return an error estimate in DY. Saving and opening go through dialogs that set CGMFileName and
' m_FileName, add the path to the MRU list, and then call SaveData or LoadData. The MRU event
' follows the same open path without showing a dialog. LoadData streams the XML file element by
' element into form fields and controls, keeps the comma-separated table strings until the whole
' file has been read, then splits them into the 1-based arrays and refills the grids.
Imports DevComponents.DotNetBar
Imports System.Math
Imports C1.Win.C1FlexGrid
Imports System.IO
Imports System.Globalization
Imports System.Xml
Imports C1.C1Excel
Imports C1.C1Pdf
Imports System.Drawing.Imaging
Imports C1.Win.C1Ribbon
Imports System.Runtime.InteropServices
Partial Friend Class frmCGMPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "SUPPORT ROUTINES"
    ''' <summary>
    ''' Neville's algorithm over points 1..N of XA and YA, with index 0 unused. It starts from the
    ''' tabulated Y nearest X and adds one correction for each higher order. DY is the last
    ''' correction added and serves as the error estimate. Example: XA=1,2,3, YA=1,4,9 and X=2.5
    ''' give Y=4, then 4+1.5=5.5, then 5.5+0.75=6.25, with DY=0.75.
    ''' </summary>
    Private Sub POLINT(ByVal XA As Double(), ByVal YA As Double(), ByVal N As Integer, ByVal X As Double, ByRef Y As Double, ByRef DY As Double)
        Dim C(N) As Object
        Dim D(N) As Object
        Dim I, M As Integer
        Dim NS As Object
        Dim DIF, DIFT, HO, HP, W, DEN As Object

        ' Finds the nearest point, and ties keep the lower index because the test is strict. In
        ' the example, points 2 and 3 are both 0.5 away, so NS stays 2.
        NS = 1
        DIF = Math.Abs(X - XA(1))
        For I = 1 To N
            DIFT = Math.Abs(X - XA(I))
            If (DIFT < DIF) Then
                NS = I
                DIF = DIFT
            End If
            ' C and D hold the upward and downward differences of the tableau. At order zero both
            ' are simply the Y values.
            C(I) = YA(I)
            D(I) = YA(I)
        Next I
        Y = YA(NS)
        ' NS becomes an offset along the tableau path, so C(NS+1) and D(NS) are the entries on
        ' either side of the current position.
        NS = NS - 1
        For M = 1 To N - 1

            For I = 1 To N - M
                HO = XA(I) - X
                HP = XA(I + M) - X
                W = C(I + 1) - D(I)
                DEN = HO - HP
                ' Equal abscissas XA(I) and XA(I+M) make the denominator zero. The sub then
                ' returns with Y and DY as accumulated so far, and the caller gets no signal of
                ' the early return.
                If (DEN = 0) Then Exit Sub
                DEN = W / DEN
                D(I) = HP * DEN
                C(I) = HO * DEN

            Next I

            'Here is the branching line of the two fates.
            If (2 * NS < N - M) Then
                DY = C(NS + 1)
            Else
                DY = D(NS)
                NS = NS - 1
            End If

            ' Y gains one correction per order, so after N-1 passes every point has contributed.
            Y = Y + DY

        Next M

        C = Nothing
        D = Nothing
    End Sub
    ''' <summary>
    ''' Rational function interpolation over points 1..n. It uses the same nearest-point start and
    ''' the same walk through the tableau as POLINT, but C and D are differences of a rational
    ''' tableau, so it can follow a function with poles near X. DY is again the last correction
    ''' added.
    ''' </summary>
    Private Sub RATINT(ByVal XA As Double(), ByVal YA As Double(), ByVal n As Integer, ByVal X As Double, ByRef Y As Double, ByRef DY As Double)
        Dim m, i As Integer
        Dim ns As Double
        Dim t, dd As Double
        Dim w, hh, h As Double
        ' TINY is added to every D so that a tabulated value of zero does not produce 0/0 in the
        ' first t-c step.
        Dim TINY As Double = 1.0E-25
        Dim c(n) As Object
        Dim d(n) As Object

        ns = 1
        hh = Math.Abs(X - XA(1))
        For i = 1 To n
            h = Math.Abs(X - XA(i))

            ' An exact hit returns the tabulated value with zero error. It also guarantees that X
            ' differs from every XA afterwards, so the h computed in the loop below is never zero.
            If (h = 0) Then
                Y = YA(i)
                DY = 0.0
                d = Nothing
                c = Nothing
                Exit Sub
            ElseIf (h < hh) Then
                ns = i
                hh = h
            End If

            c(i) = YA(i)
            d(i) = YA(i) + TINY
        Next i

        Y = YA(ns)
        ns = ns - 1

        For m = 1 To n - 1
            For i = 1 To n - m

                w = c(i + 1) - d(i)
                h = XA(i + m) - X
                ' t is the ratio term of the rational tableau. Dividing by h is safe for the
                ' reason given at the exact-hit test.
                t = ((XA(i) - X) * d(i)) / h

                dd = t - c(i + 1)

                ' A zero dd means the interpolating function has a pole at X. The sub returns with
                ' Y and DY left at the values reached so far.
                If (dd = 0.0) Then Exit Sub
                dd = w / dd
                d(i) = c(i + 1) * dd
                c(i) = t * dd

            Next i

            'Here is the branching line of the two fates.
            If (2.0 * ns < n - m) Then
                DY = c(ns + 1)
            Else
                'Last branch was made.
                DY = d(ns)
                ns = ns - 1
            End If
            Y = Y + DY
        Next m

        d = Nothing
        c = Nothing

    End Sub

#End Region

#Region "FILE OPERATION SUBROUTINES"
    ''' <summary>
    ''' Configures the save dialog. On OK it records the chosen path as both CGMFileName and
    ''' m_FileName and adds it to the MRU list before SaveData writes the file. Cancelling changes
    ''' neither name.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        With sdlgTextFile
            .Title = "Save Craig–Geffen–Morse Recovery Performance File As ..."
            .AddExtension = True
            .CheckPathExists = True
            .CreatePrompt = False
            .OverwritePrompt = True
            .ValidateNames = True
            .DefaultExt = "CGM"
            .Filter = "Craig–Geffen–Morse Recovery Data (*.cgm)|*.cgm"

            If sdlgTextFile.ShowDialog() = DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                CGMFileName = .FileName
                'Set m_FileName equal to FileName, so the MRU list works correctly 
                m_FileName = .FileName
                '    File has been chosen, now add it to the MRU file list
                m_MruList.Add(m_FileName)
                '    Using current FileName, save the data and rename the hard disk file with current FileName
                SaveData(m_FileName)
                Me.Cursor = Cursors.Default
            End If
            ' The title is reset whether or not the user confirmed, so the next use of this dialog
            ' does not keep the CGM-specific caption.
            .Title = "Save As ..."
        End With


    End Sub
    ''' <summary>
    ''' Opens a CGM file. FileNew clears the grids first, so rows from an earlier file do not linger
    ''' when the new file has fewer points or layers.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click

        With odlgTextFile
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "CGM"
            .DereferenceLinks = True
            .Filter = "Craig–Geffen–Morse Recovery Data (*.cgm)|*.cgm"
            .Multiselect = False
            .RestoreDirectory = True
            .ShowHelp = True
            .ShowReadOnly = False
            .Title = "Select a Craig–Geffen–Morse Recovery Performance File to open"
            .ValidateNames = True

            If .ShowDialog() = DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                '        CLEARS GRIDS IN CASE THERE IS ALREADY DATA ON THE SPREADSHEET
                FileNew()
                CGMFileName = .FileName
                'Set m_FileName equal to FileName, so the MRU list works correctly 
                m_FileName = .FileName
                '    File has been chosen, now add it to the MRU file list
                m_MruList.Add(m_FileName)
                mnuBar.Refresh()
                LoadData(m_FileName)
                Me.Cursor = Cursors.Default
            End If
        End With
    End Sub
    ''' <summary>
    ''' Reopens a file picked from the MRU list, in the same clear-then-load order as btnOpen_Click
    ''' but without the dialog. A failed load removes the entry through LoadData's Catch.
    ''' </summary>
    Private Sub m_MruList_OpenFile(ByVal file_name As String) Handles m_MruList.OpenFile
        Me.Cursor = Cursors.WaitCursor
        FileNew()
        CGMFileName = file_name
        LoadData(file_name)
        mnuBar.Refresh()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Reads a CGM XML file and puts each value into both its form field and its control. Elements
    ''' are matched by name wherever they appear and in any order, and unknown names are ignored.
    ''' Values assigned before a failing element stay assigned, so a failed load can leave the form
    ''' partly filled.
    ''' </summary>
    Private Sub LoadData(ByVal file_name As String)

        Dim rdr As XmlTextReader = Nothing

        Dim Relkro As String
        Dim Relkrw As String
        Dim SwsString As String
        Dim ThickString As String
        Dim PermString As String
        Dim PoroString As String

      ' The caption is set before reading, so it names the file even if the load fails.
      Me.Text = "Craig–Geffen–Morse Recovery Performance Method " & _
                "[" & FileTitle(file_name) & "]"
        Dim iLCount As Integer
        '   LOADS SAVED FILE INTO UI
        rdr = New XmlTextReader(file_name)
        rdr.WhitespaceHandling = WhitespaceHandling.None
        ' With no resolver, references to external resources such as a DTD are not fetched while
        ' reading.
        rdr.XmlResolver = Nothing
        Try
            With rdr
                While .Read()
                    ' Each branch calls Read once to step from the start tag onto its text node;
                    ' WhitespaceHandling None ensures that node is the text. An empty element has
                    ' no text node, so .Value is empty and the numeric branches' Double.Parse
                    ' throws into the Catch.
                    If (.Name.Equals("Units") AndAlso .IsStartElement()) Then
                        .Read()
                        AppUnits = .Value
                        If AppUnits = "Oilfield" Then
                            cboAppUnits.SelectedIndex = 0
                        ElseIf AppUnits = "Metric" Then
                            cboAppUnits.SelectedIndex = 1
                        End If
                        ' CGMUnits receives whatever string was stored, while the combo is set
                        ' only for the two recognised names.
                        CGMUnits(AppUnits)
                    ElseIf (.Name.Equals("OilViscosity") AndAlso .IsStartElement()) Then
                        .Read()
                        Muo = Double.Parse(.Value, styles, invC)
                        ' A zero is stored in the field but not shown, so the textbox keeps
                        ' whatever FileNew left in it. The other zero-checked values below follow
                        ' the same rule.
                        If Not (Muo = 0) Then
                            txtUo.Text = Muo
                        End If
                    ElseIf (.Name.Equals("WatViscosity") AndAlso .IsStartElement()) Then
                        .Read()
                        Muw = Double.Parse(.Value, styles, invC)
                        If Not (Muw = 0) Then
                            txtUw.Text = Muw
                        End If
                    ElseIf (.Name.Equals("kroep") AndAlso .IsStartElement()) Then
                        .Read()
                        kroep = Double.Parse(.Value, styles, invC)
                        If Not (kroep = 0) Then
                            txtkro.Text = kroep
                        End If
                    ElseIf (.Name.Equals("krwep") AndAlso .IsStartElement()) Then
                        .Read()
                        krwep = Double.Parse(.Value, styles, invC)
                        If Not (krwep = 0) Then
                            txtkrw.Text = krwep
                        End If
                    ElseIf (.Name.Equals("Thickness") AndAlso .IsStartElement()) Then
                        .Read()
                        ResThickness = Double.Parse(.Value, styles, invC)
                        If Not (ResThickness = 0) Then
                            txtThickness.Text = ResThickness
                        End If
                    ElseIf (.Name.Equals("Porosity") AndAlso .IsStartElement()) Then
                        .Read()
                        Porosity = Double.Parse(.Value, styles, invC)
                        If Not (Porosity = 0) Then
                            txtPorosity.Text = Porosity
                        End If
                    ElseIf (.Name.Equals("Permeability") AndAlso .IsStartElement()) Then
                        .Read()
                        Permeability = Double.Parse(.Value, styles, invC)
                        If Not (Permeability = 0) Then
                            txtPermeability.Text = Permeability
                        End If
                    ElseIf (.Name.Equals("PatternArea") AndAlso .IsStartElement()) Then
                        .Read()
                        PatternArea = Double.Parse(.Value, styles, invC)
                        If Not (PatternArea = 0) Then
                            txtArea.Text = PatternArea
                        End If
                    ElseIf (.Name.Equals("AreaUnits") AndAlso .IsStartElement()) Then
                        .Read()
                        AreaUnits = .Value
                        ' The stored value goes straight into SelectedIndex, so it must be a valid
                        ' index of cboArea. Anything else throws into the Catch.
                        ' The area above is already in this unit, so the change converts nothing.
                        OldcboArea = AreaUnits
                        cboArea.SelectedIndex = AreaUnits
                    ElseIf (.Name.Equals("Sor") AndAlso .IsStartElement()) Then
                        .Read()
                        Sor = Double.Parse(.Value, styles, invC)
                        If Not (Sor = 0) Then
                            txtSor.Text = Sor
                        End If
                    ElseIf (.Name.Equals("Swc") AndAlso .IsStartElement()) Then
                        .Read()
                        Swc = Double.Parse(.Value, styles, invC)
                        If Not (Swc = 0) Then
                            txtSwc.Text = Swc
                        End If
                    ElseIf (.Name.Equals("Sg") AndAlso .IsStartElement()) Then
                        .Read()
                        Sgi = Double.Parse(.Value, styles, invC)
                        ' Sg and the two Corey exponents below are shown even when zero.
                        txtSg.Text = Sgi
                    ElseIf (.Name.Equals("RelPermInput") AndAlso .IsStartElement()) Then
                        .Read()
                        RelPermInput = Double.Parse(.Value, styles, invC)
                        ' Any stored value other than 1 selects the second option.
                        If RelPermInput = 1 Then
                            rdoRelPerm1.Checked = True
                        Else
                            rdoRelPerm2.Checked = True
                        End If
                    ElseIf (.Name.Equals("CoreyNo") AndAlso .IsStartElement()) Then
                        .Read()
                        CoreyNo = Double.Parse(.Value, styles, invC)
                        txtCoreyNo.Text = CoreyNo
                    ElseIf (.Name.Equals("CoreyNw") AndAlso .IsStartElement()) Then
                        .Read()
                        CoreyNw = Double.Parse(.Value, styles, invC)
                        txtCoreyNw.Text = CoreyNw
                    ElseIf (.Name.Equals("OilFVF") AndAlso .IsStartElement()) Then
                        .Read()
                        Bo = Double.Parse(.Value, styles, invC)
                        If Not (Bo = 0) Then
                            txtBo.Text = Bo
                        End If
                    ElseIf (.Name.Equals("WatFVF") AndAlso .IsStartElement()) Then
                        .Read()
                        Bw = Double.Parse(.Value, styles, invC)
                        If Not (Bw = 0) Then
                            txtBw.Text = Bw
                        End If
                    ElseIf (.Name.Equals("WellRadius") AndAlso .IsStartElement()) Then
                        .Read()
                        rwell = Double.Parse(.Value, styles, invC)
                        If Not (rwell = 0) Then
                            txtWellRadius.Text = rwell
                        End If
                    ElseIf (.Name.Equals("PressDP") AndAlso .IsStartElement()) Then
                        .Read()
                        PressDP = Double.Parse(.Value, styles, invC)
                        If Not (PressDP = 0) Then
                            txtDP.Text = PressDP
                        End If
                    ElseIf (.Name.Equals("DistInjInj") AndAlso .IsStartElement()) Then
                        .Read()
                        DistInjInj = Double.Parse(.Value, styles, invC)
                        If Not (DistInjInj = 0) Then
                            txtrei.Text = DistInjInj
                        End If
                    ElseIf (.Name.Equals("DistProdInj") AndAlso .IsStartElement()) Then
                        .Read()
                        DistProdInj = Double.Parse(.Value, styles, invC)
                        If Not (DistProdInj = 0) Then
                            txtDistinjprod.Text = DistProdInj
                        End If
                    ElseIf (.Name.Equals("NpFillup") AndAlso .IsStartElement()) Then
                        .Read()
                        NpFillup = Double.Parse(.Value, styles, invC)
                        If Not (NpFillup = 0) Then
                            txtNpFillup.Text = NpFillup
                        End If
                    ElseIf (.Name.Equals("StartDate") AndAlso .IsStartElement()) Then
                        .Read()
                        Dim dDateShort As Date
                        Dim dDateLong As Date
                        ' Both formats are tried, and the long form is assigned last, so it takes
                        ' precedence when both succeed. "MMM" matches month abbreviations of the
                        ' current culture, not a fixed language. "dd/MM/yyyy" is tried as SaveData
                        ' writes it (slashes, Gregorian years), then in the current culture.
                        Date.TryParseExact(.Value, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.AssumeLocal, dDateShort)
                        If dDateShort = DateValue("#12:00:00 AM#") Then Date.TryParseExact(.Value, "dd/MM/yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, dDateShort)
                        Date.TryParseExact(.Value, "dd MMM yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, dDateLong)
                        If dDateShort <> DateValue("#12:00:00 AM#") Then
                            StartDate = dDateShort
                        End If
                        If dDateLong <> DateValue("#12:00:00 AM#") Then
                            StartDate = dDateLong
                        End If
                        ' If neither format parses, StartDate keeps its previous value, and that
                        ' value is what the picker shows.
                        dtSStartDate.Value = StartDate
                    ElseIf (.Name.Equals("EndDate") AndAlso .IsStartElement()) Then
                        .Read()
                        Dim dDateShort As Date
                        Dim dDateLong As Date
                        ' Follows the same parsing and precedence rules as StartDate.
                        Date.TryParseExact(.Value, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.AssumeLocal, dDateShort)
                        If dDateShort = DateValue("#12:00:00 AM#") Then Date.TryParseExact(.Value, "dd/MM/yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, dDateShort)
                        Date.TryParseExact(.Value, "dd MMM yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, dDateLong)
                        If dDateShort <> DateValue("#12:00:00 AM#") Then
                            EndDate = dDateShort
                        End If
                        If dDateLong <> DateValue("#12:00:00 AM#") Then
                            EndDate = dDateLong
                        End If
                        dtSEndDate.Value = EndDate
                    ElseIf (.Name.Equals("ReportFrequency") AndAlso .IsStartElement()) Then
                        .Read()
                        ReportFrequency = .Value
                        ' As with AreaUnits, the stored text is converted to an index, so it must
                        ' be a valid index of cboReport or the load stops in the Catch.
                        cboReport.SelectedIndex = ReportFrequency
                    ElseIf (.Name.Equals("NoPoints") AndAlso .IsStartElement()) Then
                        .Read()
                        ' NoPoints is converted implicitly from the text. The tables are parsed
                        ' only after the whole file has been read, so the count may appear before
                        ' or after its strings.
                        NoPoints = .Value
                    ElseIf (.Name.Equals("swString") AndAlso .IsStartElement()) Then
                        .Read()
                        SwsString = .Value
                    ElseIf (.Name.Equals("krwString") AndAlso .IsStartElement()) Then
                        .Read()
                        Relkrw = .Value
                    ElseIf (.Name.Equals("kroString") AndAlso .IsStartElement()) Then
                        .Read()
                        Relkro = .Value
                    ElseIf (.Name.Equals("NoLayers") AndAlso .IsStartElement()) Then
                        .Read()
                        NoLayers = .Value
                        udNumLayers.Value = NoLayers
                    ElseIf (.Name.Equals("ThickString") AndAlso .IsStartElement()) Then
                        .Read()
                        ThickString = .Value
                    ElseIf (.Name.Equals("PermString") AndAlso .IsStartElement()) Then
                        .Read()
                        PermString = .Value
                    ElseIf (.Name.Equals("PoroString") AndAlso .IsStartElement()) Then
                        .Read()
                        PoroString = .Value
                    End If

                End While

            End With
            ' Each table string is comma-separated, and its zero-based entries fill the one-based
            ' arrays. With NoPoints 3 and swString "0.2,0.5,0.8", the result is Sw(1)=0.2,
            ' Sw(2)=0.5, Sw(3)=0.8. A string with fewer than NoPoints entries, or a missing string
            ' left as Nothing, throws into the Catch before the grid is refilled.
            If NoPoints > 0 Then
                Dim Swsa = SwsString.Split(New Char() {","})
                Dim krwa = Relkrw.Split(New Char() {","})
                Dim kroa = Relkro.Split(New Char() {","})
                For iLCount = 1 To NoPoints
                    Sw(iLCount) = Double.Parse(Swsa(iLCount - 1), styles, invC)
                    krw(iLCount) = Double.Parse(krwa(iLCount - 1), styles, invC)
                    kro(iLCount) = Double.Parse(kroa(iLCount - 1), styles, invC)
                Next
                GridFill_RelPerms()
            End If
            ' Applies the same splitting rule to the per-layer thickness, permeability and
            ' porosity strings, which then fill the layer grid.
            If NoLayers > 0 Then
                Dim dThasa = ThickString.Split(New Char() {","})
                Dim dPermasa = PermString.Split(New Char() {","})
                Dim dPoroasa = PoroString.Split(New Char() {","})
                For iLCount = 1 To NoLayers
                    lThickness(iLCount) = Double.Parse(dThasa(iLCount - 1), styles, invC)
                    lPermeability(iLCount) = Double.Parse(dPermasa(iLCount - 1), styles, invC)
                    lPorosity(iLCount) = Double.Parse(dPoroasa(iLCount - 1), styles, invC)
                Next
                GridFill_Layers()
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
            ' Removing the path keeps a file that cannot be read out of the MRU list.
            Me.m_MruList.Remove(file_name)
        Finally
            Me.Cursor = Cursors.Default
            ' Closing in Finally releases the file whether or not the load succeeded.
            rdr.Close()

        End Try

    End Sub

#End Region

End Class
