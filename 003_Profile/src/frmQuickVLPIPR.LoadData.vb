' Loads a saved case from an XML file into this form, filling shared variables, text boxes and
' list selections. A single forward pass over the file matches element names and reads each
' element's text. Node depths and diameters, and rate/pressure pairs, arrive as comma-separated
' strings. They are held until the pass ends, then split into 1-based arrays using the point
' counts read from the file. The two grid routines run only after their arrays are filled. Any
' exception stops the load and is shown to the user, and the reader is closed in every case.
Imports System.Xml
Imports C1.Win.C1FlexGrid
Imports DevComponents.DotNetBar
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO

Partial Public Class frmQuickVLPIPR
    Inherits System.Windows.Forms.Form

#Region "Variables"
#End Region

#Region "LoadData"
    ''' <summary>
    ''' Elements may appear in any order and unknown elements are ignored; if an element occurs
    ''' twice, the later value overwrites the earlier one.
    ''' </summary>
    Private Sub LoadData(ByVal file_name As String)
        ' These stay Nothing unless the matching element is found, and they are only split after
        ' the whole file has been read.
        Dim LNode_MD, LNode_TVD, LNode_ID As String
        Dim LRate, LPress As String
        ' The window caption becomes the application name followed by the result of FileTitle for
        ' this path in square brackets.
        Me.Text = APP_NAME & " [" & FileTitle(file_name) & "]"

        Dim xmlReader As XmlTextReader = Nothing
        xmlReader = New XmlTextReader(file_name)
        ' With whitespace nodes dropped, the Read after a start tag lands directly on the
        ' element's text node.
        xmlReader.WhitespaceHandling = WhitespaceHandling.None
        ' With no resolver, external DTDs or entities referenced by the file are not fetched.
        xmlReader.XmlResolver = Nothing

        Try
            With xmlReader
                ' Each outer Read advances one node. When the current node is the start of a known
                ' element, the inner Read moves onto its text, so .Value is the element's content.
                ' The matching end element has the same Name, but IsStartElement is false for it,
                ' so it falls through without effect.
                Do While .Read()
                    Select Case .Name
                        Case "ResPi"
                            If .IsStartElement() Then
                                .Read()
                                ' TryParse uses the invariant culture, so the file always has a
                                ' dot decimal separator. A value that fails to parse becomes 0
                                ' and leaves the text box with whatever it held before.
                                If Double.TryParse(.Value, AllNumberStyles, invC, ResPi) Then
                                    ' Assigning the Double to Text formats it in the current
                                    ' culture. A file value of 1.5 therefore shows as "1,5" on a
                                    ' system that uses a comma as the decimal separator.
                                    Me.txtResP.Text = ResPi
                                End If
                            End If
                        Case "ResTi"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, ResTi) Then
                                    Me.txtResT.Text = ResTi
                                End If
                            End If
                        Case "SepP"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, SepP) Then
                                    Me.txtSepP.Text = SepP
                                End If
                            End If
                        Case "SepT"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, SepT) Then
                                    Me.txtSepT.Text = SepT
                                End If
                            End If
                        Case "APIGravity"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, APIGravity) Then
                                    Me.txtAPIGravity.Text = APIGravity
                                End If
                            End If
                        Case "GOR"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, GOR) Then
                                    Me.txtGOR.Text = GOR
                                End If
                            End If
                        Case "GasGravity"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, GasGravity) Then
                                    Me.txtGasGravity.Text = GasGravity
                                End If
                            End If
                        Case "PbCorrelation"
                            If .IsStartElement() Then
                                .Read()
                                ' The text is converted implicitly to an Integer index. Text that
                                ' is not a whole number, or an index outside the list's items,
                                ' raises an exception that jumps to the Catch, so no later element
                                ' in the file is read.
                                Me.lstPbCorrelation.SelectedIndex = .Value
                            End If
                        Case "BoCorrelation"
                            If .IsStartElement() Then
                                .Read()
                                Me.lstBoCorrelation.SelectedIndex = .Value
                            End If
                        Case "CoCorrelation"
                            If .IsStartElement() Then
                                .Read()
                                Me.lstCoCorrelation.SelectedIndex = .Value
                            End If
                        Case "UoCorrelation"
                            If .IsStartElement() Then
                                .Read()
                                Me.lstUoCorrelation.SelectedIndex = .Value
                            End If
                        Case "N2"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, N2) Then
                                    Me.txtN2.Text = N2
                                End If
                            End If
                        Case "H2S"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, H2S) Then
                                    Me.txtH2S.Text = H2S
                                End If
                            End If
                        Case "CO2"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, CO2) Then
                                    Me.txtCO2.Text = CO2
                                End If
                            End If
                        Case "Salinity"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, Salinity) Then
                                    Me.txtSalinity.Text = Salinity
                                End If
                            End If
                        Case "WHP"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, WHP) Then
                                    Me.txtWHP.Text = WHP
                                End If
                            End If
                        Case "Watercut"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, Watercut) Then
                                    Me.txtWatercut.Text = Watercut
                                End If
                            End If
                        Case "ProdGOR"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, ProdGOR) Then
                                    Me.txtProdGOR.Text = ProdGOR
                                End If
                            End If
                        Case "Roughness"
                            If .IsStartElement() Then
                                .Read()
                                ' Roughness is only stored in the shared variable; unlike the
                                ' neighbouring values, it is not copied into any control on this
                                ' form.
                                Double.TryParse(.Value, AllNumberStyles, invC, Roughness)
                            End If
                        Case "GeoGrad"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, GeoGrad) Then
                                    Me.txtGeoGrad.Text = GeoGrad
                                End If
                            End If
                        Case "HeatTransC"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, HeatTransC) Then
                                    Me.txtHeatTrans.Text = HeatTransC
                                End If
                            End If
                        Case "MinRate"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, MinRate) Then
                                    Me.txtMinRate.Text = MinRate
                                End If
                            End If
                        Case "MaxRate"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, MaxRate) Then
                                    Me.txtMaxRate.Text = MaxRate
                                End If
                            End If
                        Case "LiqPoints"
                            If .IsStartElement() Then
                                .Read()
                                ' The count is converted implicitly from the element text and is
                                ' only turned into a list selection after the loop finishes.
                                LiqPoints = .Value
                            End If
                        Case "NoNodePoints"
                            If .IsStartElement() Then
                                .Read()
                                ' Non-numeric text here throws and ends the load through the
                                ' Catch.
                                NoNodePoints = .Value
                            End If
                        Case "MDString"
                            If .IsStartElement() Then
                                .Read()
                                ' The three node strings are kept rather than split here because
                                ' NoNodePoints may come later in the file; splitting waits until
                                ' the count is known.
                                LNode_MD = .Value
                            End If
                        Case "TVDString"
                            If .IsStartElement() Then
                                .Read()
                                LNode_TVD = .Value
                            End If
                        Case "IDString"
                            If .IsStartElement() Then
                                .Read()
                                LNode_ID = .Value
                            End If
                        Case "PIMethod"
                            If .IsStartElement() Then
                                .Read()
                                PIMethod = .Value
                                ' The value is kept in the shared variable and also used directly
                                ' as the list index, so the same conversion and range rules as the
                                ' correlation lists apply.
                                Me.lstPIMethod.SelectedIndex = PIMethod
                            End If
                        Case "PresIPR"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, IPRPres) Then
                                    Me.txtIPRPres.Text = IPRPres
                                End If
                            End If
                        Case "ConstPI"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, ConstPI) Then
                                    Me.txtConstPI.Text = ConstPI
                                End If
                            End If
                        Case "Qmax"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, Qmax) Then
                                    Me.txtVQmax.Text = Qmax
                                End If
                            End If
                        Case "Fet_C"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, Fet_C) Then
                                    Me.txtFetC.Text = Fet_C
                                End If
                            End If
                        Case "Fet_n"
                            If .IsStartElement() Then
                                .Read()
                                If Double.TryParse(.Value, AllNumberStyles, invC, Fet_n) Then
                                    Me.txtFetn.Text = Fet_n
                                End If
                            End If
                        Case "IPRPoints"
                            If .IsStartElement() Then
                                .Read()
                                ' This count decides how many entries are taken from RateString
                                ' and PressString after the loop.
                                RateBHP_Points = .Value
                            End If
                        Case "RateString"
                            If .IsStartElement() Then
                                .Read()
                                ' Held as raw text for the same reason as the node strings: the
                                ' pair count may not have been read yet.
                                LRate = .Value
                            End If
                        Case "PressString"
                            If .IsStartElement() Then
                                .Read()
                                LPress = .Value
                            End If
                    End Select
                Loop
            End With

            ' The stored count maps to a fixed list position: 100 to 0, 75 to 1, 50 to 2, 25 to 3,
            ' 10 to 4. Any other value leaves the current selection unchanged.
            If LiqPoints = 100 Then
                Me.lstPoints.SelectedIndex = 0
            ElseIf LiqPoints = 75 Then
                Me.lstPoints.SelectedIndex = 1
            ElseIf LiqPoints = 50 Then
                Me.lstPoints.SelectedIndex = 2
            ElseIf LiqPoints = 25 Then
                Me.lstPoints.SelectedIndex = 3
            ElseIf LiqPoints = 10 Then
                Me.lstPoints.SelectedIndex = 4
            End If

            Dim i As Integer
            If NoNodePoints > 0 Then
                ' Split does not trim entries. For example, with NoNodePoints = 3 and MDString
                ' "0,1500,3000", adMD holds three strings and MD(1..3) become 0, 1500 and 3000. If
                ' NoNodePoints is positive but the MDString element was missing, LNode_MD is
                ' Nothing and this call throws.
                Dim adMD() As String = LNode_MD.Split(",")
                Dim adTVD() As String = LNode_TVD.Split(",")
                Dim adID() As String = LNode_ID.Split(",")
                ' The arrays are filled from index 1, so slot 0 is left untouched and each array
                ' must already reach index NoNodePoints. Entries beyond the count are ignored. If
                ' a string has fewer entries than the count, an IndexOutOfRangeException reaches
                ' the Catch after the earlier slots are filled.
                For i = 1 To NoNodePoints
                    ' Unlike the TryParse calls above, Parse throws on bad text, so a single
                    ' malformed entry aborts the rest of the load.
                    MD(i) = Double.Parse(adMD(i - 1), AllNumberStyles, invC)
                    TVD(i) = Double.Parse(adTVD(i - 1), AllNumberStyles, invC)
                    ID(i) = Double.Parse(adID(i - 1), AllNumberStyles, invC)
                Next
                ' This is called only after all three arrays are filled up to the count; with a
                ' count of zero the node arrays and grid are left as they were.
                MoveGrid_VLP()
            End If

            ' The pair count is handled the same way: the rate and pressure strings are split with
            ' the same 1-based indexing, and a count of zero skips this block.
            If RateBHP_Points > 0 Then
                Dim adRate() As String = LRate.Split(",")
                Dim adBHP() As String = LPress.Split(",")
                For i = 1 To RateBHP_Points
                    iRate(i) = Double.Parse(adRate(i - 1), AllNumberStyles, invC)
                    iBHP(i) = Double.Parse(adBHP(i - 1), AllNumberStyles, invC)
                Next

                ' This is reached only when every pair parsed; a failure before it skips the grid
                ' refresh.
                MoveGrid_RateBHP()
            End If

        Catch ex As Exception
            ' The exception is not rethrown. Values already assigned before the failure stay in
            ' the shared variables and controls, so the form can show a partly loaded case.
            MsgBox(ex.Message)
        Finally
            'ensure that in any case, the file is closed.
            xmlReader.Close()
        End Try
    End Sub
#End Region

End Class
