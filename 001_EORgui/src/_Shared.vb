' Shared helpers and program-wide state: a property-grid converter listing chart dash-style names,
' module fields for license details and chart appearance settings, fixed unit conversion factors,
' and small utilities for files, dates, temperatures and text splitting. The functions do not
' depend on one another. Most use only their arguments. The license reader instead fills its ByRef
' arguments from an XML file, and GetTotalRows consumes the stream it is given.
Imports System.ComponentModel
Imports System.IO
Imports System.Xml

''' <summary>
''' Supplies a fixed drop-down of line style names for a string property in a PropertyGrid; the
''' names match ChartDashStyle member names.
''' </summary>
Public Class gLineStyle
    Inherits StringConverter
    ''' <summary>
    ''' Returning True is what makes the grid show the list; GetStandardValuesExclusive is not
    ''' overridden, so typed values outside the list are still accepted.
    ''' </summary>
    Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function

    Public Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
        Return New StandardValuesCollection(New String() {"NotSet", "Dash", _
         "DashDot", "DashDotDot", "Dot", "Solid"})
    End Function
End Class

Module _Shared
    Public VERSIONNumber As Double = 1.5

    'License information
    Public LICENSEDTO As String
    Public COMPANY As String
    Public PRODUCTID As String
    Public VERSIONID As String
    Public LICENSEID As String

    ''' <summary>
    ''' Built once, when the module is first used, so the end year is the current year at that
    ''' moment and does not change while the program runs.
    ''' </summary>
    Public CopyRightString As String = "Copyright © 2005-" & Format(Now, "yyyy") & " Contoso Reservoir Systems Inc.  All rights reserved."

    ''' <summary>
    ''' Chart and report appearance settings shared across the program; none has an initializer, so
    ''' each starts at its type default (Nothing, 0 or an empty Color).
    ''' </summary>
    Public myVisualStyle As String
    Public ReportFontSize As Double
    Public ReportFont As String
    Public AxisFontSize As Double
    Public AxisFont As String
    Public LegendFont As String
    Public LegendFontSize As Double
    Public LegendType As String
    Public LegendDock As String
    Public LegendAlign As String
    Public LegendPlace As String
    Public ChartBackColor As Color
    Public ChartBackGradientEndColor As Color
    Public ChartBackGradientType As System.Windows.Forms.DataVisualization.Charting.GradientStyle
    Public ChartTitlesColor As Color
    Public ChartAxisXLineColor As Color
    Public ChartAxisXMajorGridLineColor As Color
    Public ChartAxisXLineStyle As System.Windows.Forms.DataVisualization.Charting.ChartDashStyle
    Public ChartAxisXMajorGridLineStyle As System.Windows.Forms.DataVisualization.Charting.ChartDashStyle
    Public ChartAxisXLineWidth As Integer
    Public ChartAxisXMajorGridLineWidth As Integer
    Public ChartAxisYLineColor As Color
    Public ChartAxisYMajorGridLineColor As Color
    Public ChartAxisYLineStyle As System.Windows.Forms.DataVisualization.Charting.ChartDashStyle
    Public ChartAxisYMajorGridLineStyle As System.Windows.Forms.DataVisualization.Charting.ChartDashStyle
    Public ChartAxisYLineWidth As Integer
    Public ChartAxisYMajorGridLineWidth As Integer
    Public ChartBorderColor As Color
    Public ChartBorderStyle As System.Windows.Forms.DataVisualization.Charting.ChartDashStyle
    Public ChartBorderWidth As Integer
    Public ChartShadowOffset As Integer
    Public ChartChartBackColor As Color
    Public ChartChartBackGradientEndColor As Color
    Public ChartLabelColor As Color
    Public ChartAxisLabelColor As Color
    Public ChartChartBackGradientType As System.Windows.Forms.DataVisualization.Charting.GradientStyle
    Public Transparent As Boolean
    Public AxisUnits As Integer
    Public SelectColorOilRate As Color
    Public SelectColorWaterRate As Color
    Public SelectColorLiquidRate As Color
    Public SelectColorWatInjRate As Color
    Public SelectColorCum As Color
    Public SelectColorCO2Rate As Color
    Public SelectColorCO2InjRate As Color
    Public SelectColorSurfactantRate As Color
    Public SelectColorPolymerRate As Color
    Public SelectColorSteamRate As Color
    Public SeriesShadowOffset As Integer
    Public SeriesBackGradientType As System.Windows.Forms.DataVisualization.Charting.GradientStyle
    Public SeriesEndColor As Color
    Public SeriesLabelColor As Color
    Public SeriesBorderColor As Color
    Public MarkerSize As Double

    Public TrialVersion As Boolean = False
    ''' <summary>
    ''' Length and pressure factors are Double, and each reverse factor is the exact reciprocal, so
    ''' metretofeet is about 3.28084 and bartopsi about 14.5038.
    ''' </summary>
    Public Const feettometre As Double = 0.3048
    Public Const metretofeet As Double = 1 / feettometre
    Public Const psitobar As Double = 0.06894747
    Public Const bartopsi As Double = 1 / psitobar

    ''' <summary>
    ''' Area and volume factors are Decimal; acrestofeet2 is 43560 and miles2tofeet2 is 5280
    ''' squared.
    ''' </summary>
    Public Const metre2tofeet2 As Decimal = 10.7639104167097D
    Public Const feet2tometre2 As Decimal = 0.0929030400000001925426652365D
    Public Const acrestofeet2 As Decimal = 43560
    Public Const miles2tofeet2 As Decimal = 27878400

    Public Const metre3tobbl As Decimal = 6.2898104115282D
    Public Const bbltometre3 As Decimal = 0.1589873040000001529501109027D
    Public Const metre3tofeet3 As Decimal = 35.3146667214886D
    Public Const feet3tometre3 As Decimal = 0.028316846591999992182374157D
    Public Const bbltofeet3 As Decimal = 5.6145836537079967821165915436D
    Public Const feet3tobbl As Decimal = 0.178107596516008378510509979D

    ''' <summary>
    ''' lbstokg is the reciprocal of the 2.205 in kgtolbs, so converting one way and back returns
    ''' the starting value up to rounding.
    ''' </summary>
    Public Const lbstokg As Decimal = 0.453514739229025D
    Public Const kgtolbs As Decimal = 2.205D

    Public SetResultColor As Color
    ''' <summary>
    ''' Tests existence by trying to open the file for input as file number 1; any error, such as a
    ''' missing file or bad path, jumps to label 22 and gives False, so a file that exists but
    ''' cannot be opened also reports False.
    ''' </summary>
    Public Function FileExists(ByRef FullFileName As String) As Boolean
        On Error GoTo 22
        FileOpen(1, FullFileName, OpenMode.Input)
        FileClose(1)  'always, always, always close a file.
        Return True
22:
        Return False

    End Function

    ''' <summary>
    ''' Reads the whole license XML document and copies the text of each LicensedTO, Company,
    ''' ProductID, Version and LicenseID element into the matching ByRef argument; an element that
    ''' never appears leaves its argument unchanged, and a repeated element leaves the last value
    ''' read.
    ''' </summary>
    Public Sub LicenseXMLNodeValues(ByVal filename As String, _
          ByRef LicensedTOValue As String, _
          ByRef CompanyValue As String, _
          ByRef ProductIDValue As String, _
          ByRef VersionValue As String, _
          ByRef LicenseIDValue As String)
        ' Declared As Object, so the property and method calls below are late bound.
        Dim xmlReader As Object = New XmlTextReader(filename)
        xmlReader.WhitespaceHandling = WhitespaceHandling.None
        ' With no resolver, the reader does not fetch external entities or a DTD named in the
        ' file.
        xmlReader.XmlResolver = Nothing

        Do While xmlReader.Read
            'parse the xmlreader one line at a time until the defined name is found.
            If xmlReader.Name.Equals("LicensedTO") AndAlso xmlReader.IsStartElement Then 'Name in file (below), Name we are looking for
                ' Moves from the start tag to its text node; for an empty element the next node is
                ' the end tag, whose Value is an empty string.
                xmlReader.Read()
                LicensedTOValue = xmlReader.Value  'once the name is found, set some variable to this value
            ElseIf xmlReader.Name.Equals("Company") AndAlso xmlReader.IsStartElement Then
                xmlReader.Read()
                CompanyValue = xmlReader.Value
            ElseIf xmlReader.Name.Equals("ProductID") AndAlso xmlReader.IsStartElement Then
                xmlReader.Read()
                ProductIDValue = xmlReader.Value
            ElseIf xmlReader.Name.Equals("Version") AndAlso xmlReader.IsStartElement Then
                xmlReader.Read()
                VersionValue = xmlReader.Value
            ElseIf xmlReader.Name.Equals("LicenseID") AndAlso xmlReader.IsStartElement Then
                xmlReader.Read()
                LicenseIDValue = xmlReader.Value
            End If
        Loop
        xmlReader.close()
    End Sub
    ''' <summary>
    ''' Counts lines by reading until Peek returns -1, so an empty stream gives 0 and "a" &amp; vbLf
    ''' &amp; "b" gives 2; the reader is left at the end, so the caller must reopen or reposition it
    ''' before reading the data.
    ''' </summary>
    Public Function GetTotalRows(ByVal ts As StreamReader) As Long
        While ts.Peek <> -1
            ts.ReadLine()

            ' The function name acts as the accumulator and starts at 0.
            GetTotalRows = GetTotalRows + 1
        End While
    End Function

    Public Function DegCtoDegF(ByVal DegC As Double) As Double
        ' Example: 100 gives 100 × 1.8 + 32 = 212.
        DegCtoDegF = (DegC * (9 / 5)) + 32
    End Function

    Public Function DegFtoDegC(ByVal DegF As Double) As Double
        ' Inverse of DegCtoDegF: 212 gives (212 − 32) / 1.8 = 100.
        DegFtoDegC = (DegF - 32) / (9 / 5)
    End Function

    ''' <summary>
    ''' Day 0 of the following month is the last day of FindDate's month; for December, month 13
    ''' rolls into January of the next year, whose day 0 is 31 December.
    ''' </summary>
    Public Function FindEOCM(ByVal FindDate As Date) As Date
        'Returns the last day of the current month.
        FindEOCM = DateSerial(Year(FindDate), Month(FindDate) + 1, 0)
    End Function

    Public Function FindEOPM(ByVal FindDate As Date) As Date
        ' Day 0 of FindDate's own month is the last day of the previous month, so a January date
        ' yields 31 December of the previous year.
        FindEOPM = DateSerial(Year(FindDate), Month(FindDate), 0)
    End Function

    ''' <summary>
    ''' Returns 1 January of FindDate's year.
    ''' </summary>
    Public Function FindSOCY(ByVal FindDate As Date) As Date
        FindSOCY = DateSerial(Year(FindDate), 1, 1)
    End Function

    Public Function FindSOCSY(ByVal FindDate As Date) As Date
        ' Start of the half year: months 1 to 6 give 1 January, months 7 to 12 give 1 July.
        If Month(FindDate) <= 6 Then
            FindSOCSY = DateSerial(Year(FindDate), 1, 1)
        Else
            FindSOCSY = DateSerial(Year(FindDate), 7, 1)
        End If
    End Function

    ''' <summary>
    ''' Returns the part after the last backslash, so "C:\data\well.txt" gives "well.txt"; forward
    ''' slashes are not treated as separators, a trailing backslash gives an empty string, and a
    ''' name with no backslash comes back unchanged.
    ''' </summary>
    Public Function FileTitle(ByVal file_name As String) As String
        Dim pos As Integer
        If (file_name = "") Then Return ("")
        pos = file_name.LastIndexOf("\")
        If (pos >= 0) Then
            Return file_name.Substring(pos + 1)
        Else
            Return file_name
        End If
    End Function

    ''' <summary>
    ''' Turns text into words: tabs and the characters !?,;:"'()[]{}= become spaces, runs of spaces
    ''' shrink to one, and the result is split on Delimiter, with an empty Delimiter treated as a
    ''' space. For example "a, b;c" becomes "a b c" and splits into a, b and c. The string array is
    ''' returned as Object.
    ''' </summary>
    Public Function Split_String(ByVal InputText As String, Optional ByVal Delimiter As String = " ") As Object
        'first allows both commas and spaces to be used as delimiter
        Dim Char_String As String
        Dim Work_Text As String
        Dim Ptr As Integer

        Work_Text = Trim(Replace(InputText, Chr(9), " ")) 'replace tabs with spaces

        ' Each punctuation character is replaced in turn, and trimming after each replacement
        ' drops spaces created at either end.
        For Ptr = 1 To Len("!?,;:" & Chr(34) & "'()[]{}=")
            Char_String = Mid("!?,;:" & Chr(34) & "'()[]{}=", Ptr, 1)
            Work_Text = Trim(Replace(Work_Text, Char_String, " "))
        Next Ptr

        ' Repeating the replacement turns any run of spaces into one, for example four spaces
        ' become two and then one, so a space split yields no empty words between separators.
        Do While InStr(Work_Text, "  ") <> 0 'replace all dbl spaces with sgl ones
            Work_Text = Replace(Work_Text, "  ", " ")
        Loop

        If Len(Delimiter) = 0 Then
            Split_String = Split(Work_Text, " ")
        Else
            Split_String = Split(Work_Text, Delimiter)
        End If
    End Function


    ''' <summary>
    ''' CanFocus is false for a hidden or disabled control, so Focus is only called when it can take
    ''' effect.
    ''' </summary>
    Public Sub ControlSetFocus(ByVal control As Control)
        'Gets around an error when setting focus on a control

        If control.CanFocus Then
            control.Focus()
        End If
    End Sub

End Module
