' Sets up and drives a quick VLP/IPR form: loading fills the unit, PVT correlation, PI method,
' chart and point-count lists, sets up chart cursors and result label colours, and disables the
' Well and IPR tabs. The import button reads a comma-delimited MD, TVD and ID file into the
' class-level 1-based arrays MD, TVD and ID and records the row count in NoNodePoints. It then
' sorts the rows by MD with SortMDInput and calls MoveGrid_VLP, so that routine always receives
' depth-ordered rows. The PI method list keeps exactly one of the three PI input groups enabled,
' and the HTC button copies a value back from a child dialog.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports Profile.Enumerations
Imports Profile.Calculations
Imports alglib
Imports System.Math

Partial Public Class frmQuickVLPIPR
    Inherits System.Windows.Forms.Form

    'Pb,Bo,Co,Uo
#Region "Vars"
#End Region
#Region "Form"
    ''' <summary>
    ''' Adds the drop-shadow window class style to whatever the base form already requests, so the
    ''' form is drawn with a shadow.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Const CS_DROPSHADOW As Integer = &H20000
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property
    ''' <summary>
    ''' AppUnits is set to "Oilfield" to agree with cboUnits index 0 before Init_WellsInput and
    ''' Init_RateBHP run.
    ''' </summary>
    Private Sub frmQuickVLPIPR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With cboUnits
            .Items.Add("Oilfield units")
            .Items.Add("Metric units")
            .SelectedIndex = 0
            AppUnits = "Oilfield"
        End With
        Init_WellsInput()
        Init_RateBHP()

        SetChartAppear(chartPVT)
        SetChartAppear(chartVLP)
        SetChartAppear(chartIPR)

        With chartPVT
            .ChartAreas("ChartArea1").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorX.IsUserEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserEnabled = True
            .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.RoundAxisValues()
        End With

        With chartVLP
            .ChartAreas("ChartArea1").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorX.IsUserEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserEnabled = True
            .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.RoundAxisValues()
        End With

        Dim NiceColor As Color = My.Settings.ResultBoxColor
        lblPbCalc.BackColor = NiceColor
        lblBoCalc.BackColor = NiceColor
        lblCoCalc.BackColor = NiceColor
        lblUoCalc.BackColor = NiceColor

        'Oil properties engine
        PbString(1) = "Standing [California 1947]"
        PbString2(1) = "Standing"
        PbString(2) = "Lasater [Mid USA/Canada 1958]"
        PbString2(2) = "Lasater"
        PbString(3) = "Vasquez-Beggs [Databank 1980]"
        PbString2(3) = "Vasquez-Beggs"
        PbString(4) = "Glaso [North Sea 1980]"
        PbString2(4) = "Glaso"
        PbString(5) = "Al-Marhoun [Middle East 1988]"
        PbString2(5) = "Al-Marhoun"
        PbString(6) = "McCain [Databank 1991]"
        PbString2(6) = "McCain"
        PbString(7) = "Dokla-Osman [UAE 1992]"
        PbString2(7) = "Dokla-Osman"
        PbString(8) = "Farshad [Colombia 1992]"
        PbString2(8) = "Farshad"
        PbString(9) = "DeGhetto [Databank 1994]"
        PbString2(9) = "DeGhetto"
        PbString(10) = "Almehaideb [UAE 1997]"
        PbString2(10) = "Almehaideb"
        PbString(11) = "Hanafy-Macary [Egypt 1997]"
        PbString2(11) = "Hanafy-Macary"
        PbString(12) = "Petrosky [Gulf of Mexico 1998]"
        PbString2(12) = "Petrosky"
        PbString(13) = "Al-Shammasi [Databank 1999]"
        PbString2(13) = "Al-Shammasi"
        PbString(14) = "Dindoruk-Christman [Gulf of Mexico 2001]"
        PbString2(14) = "Dindoruk-Christman"

        BoString(1) = "Standing [California 1947]"
        BoString2(1) = "Standing"
        BoString(2) = "Vasquez-Beggs [Databank 1980]"
        BoString2(2) = "Vasquez-Beggs"
        BoString(3) = "Glaso [North Sea 1980]"
        BoString2(3) = "Glaso"
        BoString(4) = "Al-Marhoun [Middle East 1988]"
        BoString2(4) = "Al-Marhoun"
        BoString(5) = "McCain [Databank 1991]"
        BoString2(5) = "McCain"
        BoString(6) = "Dokla-Osman [UAE 1992]"
        BoString2(6) = "Dokla-Osman"
        BoString(7) = "Farshad [Colombia 1992]"
        BoString2(7) = "Farshad"
        BoString(8) = "DeGhetto [Databank 1994]"
        BoString2(8) = "DeGhetto"
        BoString(9) = "Almehaideb [UAE 1997]"
        BoString2(9) = "Almehaideb"
        BoString(10) = "Hanafy-Macary [Egypt 1997]"
        BoString2(10) = "Hanafy-Macary"
        BoString(11) = "Petrosky [Gulf of Mexico 1998]"
        BoString2(11) = "Petrosky"
        BoString(12) = "Al-Shammasi [Databank 1999]"
        BoString2(12) = "Al-Shammasi"
        BoString(13) = "Dindoruk-Christman [Gulf of Mexico 2001]"
        BoString2(13) = "Dindoruk-Christman"

        CoString(1) = "Vasquez-Beggs [Databank 1980]"
        CoString2(1) = "Vasquez-Beggs"
        CoString(2) = "McCain [Databank 1991]"
        CoString2(2) = "McCain"
        CoString(3) = "Farshad [Colombia 1992]"
        CoString2(3) = "Farshad"
        CoString(4) = "DeGhetto [Databank 1994]"
        CoString2(4) = "DeGhetto"
        CoString(5) = "Petrosky [Gulf of Mexico 1998]"
        CoString2(5) = "Petrosky"
        CoString(6) = "Dindoruk-Christman [Gulf of Mexico 2001]"
        CoString2(6) = "Dindoruk-Christman"

        UoString(1) = "Chew-Connally [Databank 1959]"
        UoString2(1) = "Chew-Connally"
        UoString(2) = "Beggs-Robinson [Databank 1975]"
        UoString2(2) = "Beggs-Robinson"
        UoString(3) = "Glaso [North Sea 1980]"
        UoString2(3) = "Glaso"
        UoString(4) = "McCain [Databank 1991]"
        UoString2(4) = "McCain"
        UoString(5) = "DeGhetto [Databank 1994]"
        UoString2(5) = "DeGhetto"
        UoString(6) = "Dindoruk-Christman [Gulf of Mexico 2001]"
        UoString2(6) = "Dindoruk-Christman"

        ' Loop bounds must equal the number of entries filled above (14, 13, 6, 6); raising one
        ' without adding a name would put an empty slot into the list.
        For i As Integer = 1 To 14
            lstPbCorrelation.Items.Add(PbString(i))
        Next
        For i As Integer = 1 To 13
            lstBoCorrelation.Items.Add(BoString(i))
        Next
        For i As Integer = 1 To 6
            lstCoCorrelation.Items.Add(CoString(i))
        Next
        For i As Integer = 1 To 6
            lstUoCorrelation.Items.Add(UoString(i))
        Next
        lstPbCorrelation.SelectedIndex = 0
        lstBoCorrelation.SelectedIndex = 0
        lstCoCorrelation.SelectedIndex = 0
        lstUoCorrelation.SelectedIndex = 0

        ' The order added here fixes indices 0, 1 and 2 tested in
        ' lstPIMethod_SelectedIndexChanged. Setting SelectedIndex raises that handler, so only
        ' grpConstPI starts enabled.
        lstPIMethod.Items.Add("Constant PI")
        lstPIMethod.Items.Add("Vogel")
        lstPIMethod.Items.Add("Fetkovich")
        lstPIMethod.SelectedIndex = 0

        cboPVTChart.Items.Add("Rs v's Pressure")
        cboPVTChart.Items.Add("Bo v's Pressure")
        cboPVTChart.Items.Add("Co v's Pressure")
        cboPVTChart.Items.Add("µo v's Pressure")
        cboPVTChart.Items.Add("Z v's Pressure")
        cboPVTChart.Items.Add("Bg v's Pressure")
        cboPVTChart.Items.Add("Cg v's Pressure")
        cboPVTChart.Items.Add("µg v's Pressure")
        cboPVTChart.Items.Add("Bw v's Pressure")
        cboPVTChart.Items.Add("Cw v's Pressure")
        cboPVTChart.Items.Add("µw v's Pressure")
        cboPVTChart.SelectedIndex = 0

        ' Point counts are stored as text; index 4 selects "10".
        lstPoints.Items.Add("100")
        lstPoints.Items.Add("75")
        lstPoints.Items.Add("50")
        lstPoints.Items.Add("25")
        lstPoints.Items.Add("10")
        lstPoints.SelectedIndex = 4

        cboVLPChart.Items.Add("VLP")
        cboVLPChart.Items.Add("Flowing Pressure v's MD")
        cboVLPChart.Items.Add("Flowing Pressure v's TVD")
        cboVLPChart.Items.Add("Flowing Temperature v's MD")
        cboVLPChart.Items.Add("Flowing Temperature v's TVD")
        cboVLPChart.Items.Add("TVD v's MD")
        cboVLPChart.SelectedIndex = 0

        'Disable all objects in the Well Tab
        TabPageWell.Enabled = False
        ' Both the Well and IPR tabs start disabled.
        TabPageIPR.Enabled = False
        ' Val reads the leading number of the setting's text and gives 0 when the text does not
        ' start with a number.
        MDIncrement = Val(My.Settings.MDIncrement)
    End Sub
#End Region
#Region "Button Calcs."
    ''' <summary>
    ''' The dialog result is not acted on. txtHeatTrans keeps its current value whenever the
    ''' dialog's HTC box is empty.
    ''' </summary>
    Private Sub btnCalcHTC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalcHTC.Click
        Dim HTC As New frmHTCCalculations
        If HTC.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
        End If
        ' The HTC form has no OK button, so a computed value is handed back however it closes.
        If HTC.txtHTC.Text <> "" Then txtHeatTrans.Text = HTC.txtHTC.Text
    End Sub
#End Region

#Region "Button ImportWell"
#Region "Functions, Subs & Main Event"
    ''' <summary>
    ''' Counts lines by reading until Peek reports end of stream, so an empty file gives 0. The
    ''' reader is left at the end, which is why the caller seeks back to the start before parsing.
    ''' </summary>
    Private Function GetTotalRows(ByVal ts As System.IO.StreamReader) As Long
        'Let's figure out how many records we have
        Dim i As Long
        Do
            If ts.Peek = -1 Then Exit Do
            i += 1
            ts.ReadLine()
        Loop

        Return i
    End Function
    Private Sub btnImportWell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportWell.Click
        Dim fs As System.IO.StreamReader = Nothing
        Try
            With odlgTextFile
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = "txt"
                .DereferenceLinks = True
                .Filter = "CSV (Comma delimited) files (*.csv)|*.csv|Text files (*.txt)|*.txt|All files|*.*"
                .Multiselect = False
                .RestoreDirectory = True
                .ShowHelp = False
                .ShowReadOnly = False
                .FileName = ""
                .Title = "Select a Deviation and ID File to import [MD, TVD, ID]"
                .ValidateNames = True

                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    fs = New System.IO.StreamReader(.OpenFile)
                    Dim tRecs As Integer = GetTotalRows(fs)
                    ' Rewinds the underlying stream so parsing starts again from the first line.
                    fs.BaseStream.Seek(0, IO.SeekOrigin.Begin)
                    Dim recCount As Integer = 1, data() As Object, line As String
                    ' The first line is always discarded as a header, so a file without one loses
                    ' its first data row.
                    line = fs.ReadLine 'Skip the Header
                    Do Until fs.Peek = -1
                        line = fs.ReadLine
                        ' Each row must hold at least three comma-separated fields, or data(2)
                        ' raises an exception that the Catch reports. For example,
                        ' "1000,950,2.441" gives MD(1)=1000, TVD(1)=950 and ID(1)=2.441. A row
                        ' whose index exceeds the arrays' bounds also raises an exception.
                        data = line.Split(",")
                        ' An empty field leaves whatever value that array already held at this
                        ' index.
                        If data(0) <> "" Then
                            MD(recCount) = Val(data(0))
                        End If
                        If data(1) <> "" Then
                            TVD(recCount) = Val(data(1))
                        End If
                        If data(2) <> "" Then
                            ID(recCount) = Val(data(2))
                        End If
                        ' After the loop NoNodePoints equals the number of data rows. A
                        ' header-only file never reaches this line, so the previous count
                        ' survives.
                        NoNodePoints = recCount
                        recCount += 1
                    Loop

                    ' Sorting by MD moves the TVD and ID values with their MD, so each row stays
                    ' intact.
                    SortMDInput(NoNodePoints, MD, TVD, ID)

                    MoveGrid_VLP()
                End If
            End With
        Catch ex As Exception
            ' Any failure from the dialog, parsing or array indexing is shown in a message box
            ' titled with the form caption. Rows stored before the failure stay in the arrays.
            MessageBox.Show(ex.Message, Me.Text)
        Finally
            ' Runs on success, cancel and failure alike, closing the reader only if the file was
            ' opened.
            If fs IsNot Nothing Then fs.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Insertion sort over indices 1..n of AR, carrying BR and CR along so each triple stays
    ''' together. With n below 2 nothing moves. Trace: AR = 300, 100, 200 becomes 100, 300, 200 at
    ''' i=2 and 100, 200, 300 at i=3.
    ''' </summary>
    Private Sub SortMDInput(ByVal n As Integer, ByRef AR() As Double, ByRef BR() As Double, ByRef CR() As Double)
        Dim i As Integer
        Dim sw As Double, sw2 As Double, sw3 As Double
        Dim temp As Double, temp2 As Double, temp3 As Double
        Dim j As Integer, top As Integer

        top = n
        For i = 2 To top
            sw = AR(i)
            sw2 = BR(i)
            sw3 = CR(i)
            j = i - 1
            Do While j >= 1
                ' Stopping on <= leaves equal MDs in file order, so the sort is stable.
                If AR(j) <= sw Then Exit Do
                AR(j + 1) = AR(j)
                BR(j + 1) = BR(j)
                CR(j + 1) = CR(j)
                j = j - 1
            Loop
            If AR(j) > sw Then j = 0
            ' The saved triple goes into the gap left by the rightward shifts, one past the last
            ' element not larger than it.
            AR(j + 1) = sw
            BR(j + 1) = sw2
            CR(j + 1) = sw3
        Next i
    End Sub
#End Region
#End Region

#Region "PI Handle"
    ''' <summary>
    ''' Indices match the order of items added in the Load handler. An index of -1 matches no branch
    ''' and leaves all three groups as they were.
    ''' </summary>
    Private Sub lstPIMethod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPIMethod.SelectedIndexChanged
        If lstPIMethod.SelectedIndex = 0 Then
            grpConstPI.Enabled = True
            grpVogel.Enabled = False
            grpFetkovich.Enabled = False
        ElseIf lstPIMethod.SelectedIndex = 1 Then
            grpConstPI.Enabled = False
            grpVogel.Enabled = True
            grpFetkovich.Enabled = False
        ElseIf lstPIMethod.SelectedIndex = 2 Then
            grpConstPI.Enabled = False
            grpVogel.Enabled = False
            grpFetkovich.Enabled = True
        End If
    End Sub

#End Region
End Class
