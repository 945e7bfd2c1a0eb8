' Imports a two-column depth and value text log into the selected well and log when a button is
' clicked. Lines are read into the shared RawLogDepth and RawLogValue arrays. They are then copied
' into the chosen log's LogDepth and LogValue slots. The copy is either whole or, if the user
' agrees, limited to the positive depth range of the well's layers. The handler depends on
' form-level state set elsewhere, such as LDepth, NoLayers and the per-log count arrays. It ends
' by calling Display_Log_Data and re-running the lstWellName2 selection handler.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.Drawing.Image
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO
Imports DevComponents.DotNetBar

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    Private Sub btnImportCSV3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportCSV3.Click
        Dim rdr As StreamReader = Nothing

        If lstWellName.SelectedIndex < 0 Then 'is this the new well??
            MessageBox.Show("Please select or add a Well before importing Log Data", "Import Log Data", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If lstLogName.SelectedIndex < 0 Then 'is this the new Log??
            MessageBox.Show("Please select or add a Log before importing Log Data", "Import Log Data", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim Zn As Integer = 1

        ' Parsing uses en-US, so a period is the decimal separator and a comma the thousands
        ' separator whatever the machine's regional settings are; the style also accepts signs,
        ' exponents such as 1.5E+03 and surrounding spaces.
        Dim provider As IFormatProvider = System.Globalization.CultureInfo.CreateSpecificCulture("en-US")

        Dim style As System.Globalization.NumberStyles = _
              System.Globalization.NumberStyles.AllowLeadingWhite Or _
              System.Globalization.NumberStyles.AllowTrailingWhite Or _
              System.Globalization.NumberStyles.AllowLeadingSign Or _
              System.Globalization.NumberStyles.AllowTrailingSign Or _
              System.Globalization.NumberStyles.AllowDecimalPoint Or _
              System.Globalization.NumberStyles.AllowThousands Or _
              System.Globalization.NumberStyles.AllowExponent

        Try
            With odlgTextFile
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = "csv"
                .DereferenceLinks = True
                .Filter = "CSV (Comma delimited) files (*.csv)|*.csv|Text files (*.txt)|*.txt|All files|*.*"
                .Multiselect = False
                .RestoreDirectory = True
                .ShowHelp = False
                .ShowReadOnly = False
                .FileName = ""
                .Title = "Select an ASCII Log datafile to import"
                .ValidateNames = True

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Dim childSplits As Object() = Nothing
                    Dim StrLine As String

                    RawLogDepth = Nothing
                    RawLogValue = Nothing

                    ' Both arrays are rebuilt with indices 0 to 10000 and index 0 is never filled,
                    ' so at most 10000 lines fit; a longer file raises an index error that the
                    ' Catch block reports.
                    ReDim RawLogDepth(10000)
                    ReDim RawLogValue(10000)

                    WellSelect = Me.lstWellName.SelectedIndex + 1 'Well Array Start at 0  - Well( 1 ) 
                    LogSelect = Me.lstLogName.SelectedIndex + 1 ' Log Array Start at 0  - Log( 1 ) 
                    ' The stored point count is cleared before reading, so if the import fails
                    ' partway the log shows no points even though LogDepth and LogValue keep their
                    ' old contents.
                    NoPoints_Logs(LogSelect) = 0

                    rdr = New StreamReader(.OpenFile())
                    rdr.BaseStream.Seek(0, SeekOrigin.Begin)
                    NoPoints_RawLogs(LogSelect) = 0
                    Zn = 1
                    ' Zn advances on every line read, blank ones included, so each array index
                    ' matches the line's position in the file.
                    While rdr.Peek() > -1
                        StrLine = rdr.ReadLine

                        ' Only the first two fields are used; a field that fails to parse throws
                        ' and ends the import through the Catch block, while an empty field leaves
                        ' that entry at zero from the ReDim.
                        childSplits = Split_String(StrLine, " ")

                        If CStr(childSplits(0)) <> "" Then
                            RawLogDepth(Zn) = Double.Parse(CStr(childSplits(0)), style, provider)
                        End If
                        If CStr(childSplits(1)) <> "" Then
                            RawLogValue(Zn) = Double.Parse(CStr(childSplits(1)), style, provider)
                        End If

                        ' The count is set to the index of the last line with both fields, so
                        ' partial or blank lines before it stay in the range with zero or earlier
                        ' values. If no line has both fields, the count stays zero.
                        If CStr(childSplits(0)) <> "" And CStr(childSplits(1)) <> "" Then
                            NoPoints_RawLogs(LogSelect) = Zn
                        End If

                        Zn = Zn + 1
                    End While

                    ' Example with NoLayers = 4 and LDepth = 0, 120, 80, 150: the seeds are Min 0
                    ' and Max 150, the first layer is skipped, 120 replaces the non-positive Min,
                    ' 80 then lowers it, and 150 leaves Max unchanged, giving 80 to 150.
                    If NoLayers > 0 Then
                        ' These seeds skip the positive-depth test in the loop. A seed that is not
                        ' positive is replaced by the positive depths found in the loop.
                        MinLayerDepth(LogSelect) = LDepth(WellSelect, 1)
                        MaxLayerDepth(LogSelect) = LDepth(WellSelect, NoLayers)
                        For Zn = 1 To NoLayers
                            If LDepth(WellSelect, Zn) > 0 Then
                                If MinLayerDepth(LogSelect) <= 0 Or LDepth(WellSelect, Zn) < MinLayerDepth(LogSelect) Then
                                    MinLayerDepth(LogSelect) = LDepth(WellSelect, Zn)
                                End If
                                If LDepth(WellSelect, Zn) > MaxLayerDepth(LogSelect) Then
                                    MaxLayerDepth(LogSelect) = LDepth(WellSelect, Zn)
                                End If
                            End If
                        Next
                    End If


                    'Set min/max logdepth values
                    If MinLayerDepth(LogSelect) > 0 And MaxLayerDepth(LogSelect) > 0 Then
                        ' Clipping is offered only when both layer bounds are positive; when
                        ' NoLayers is zero the bounds are whatever was last stored for this log,
                        ' because they are not reset here.
                        Dim Prompt As String
                        Dim response As MsgBoxResult
                        Dim D_Style As MsgBoxStyle
                        Dim Dtitle As String

                        '     Set Prompt message.
                        Prompt = "Do you want to clip the Log Data to the Layer Data ? "

                        '// Define buttons.
                        D_Style = MsgBoxStyle.YesNo

                        '// Set title.
                        Dtitle = "Clip Log Data"
                        'Display message.
                        response = MsgBox(Prompt, D_Style, Dtitle)

                        If response = MsgBoxResult.Yes Then
                            'Find the minimum and maximum depths are in this well
                            AutoClip = True
                            ' Min and Max log depths are recorded only on this branch, seeded from
                            ' the first raw point, and the scan runs before PIKSRT is called with
                            ' the point count and both arrays.
                            If NoPoints_RawLogs(LogSelect) > 0 Then
                                MinLogDepth(LogSelect) = RawLogDepth(1)
                                MaxLogDepth(LogSelect) = RawLogDepth(1)
                                For Zn = 1 To NoPoints_RawLogs(LogSelect)
                                    If RawLogDepth(Zn) < MinLogDepth(LogSelect) Then MinLogDepth(LogSelect) = RawLogDepth(Zn)
                                    If RawLogDepth(Zn) > MaxLogDepth(LogSelect) Then MaxLogDepth(LogSelect) = RawLogDepth(Zn)
                                Next
                                PIKSRT(NoPoints_RawLogs(LogSelect), RawLogDepth, RawLogValue)
                            End If
                            NoPoints_Logs(LogSelect) = 0
                            'Now transfer values from NoPoints_RawLogs to NoPoints_Logs
                            For Zn = 1 To NoPoints_RawLogs(LogSelect)
                                ' The bounds are inclusive: with layers from 80 to 150, points at
                                ' 80 and 150 are kept and 79.9 is dropped; zero depths left by
                                ' partial lines are also dropped, since both bounds are positive.
                                If RawLogDepth(Zn) >= MinLayerDepth(LogSelect) And RawLogDepth(Zn) <= MaxLayerDepth(LogSelect) Then
                                    NoPoints_Logs(LogSelect) += 1
                                    LogDepth(LogSelect, NoPoints_Logs(LogSelect)) = RawLogDepth(Zn)
                                    LogValue(LogSelect, NoPoints_Logs(LogSelect)) = RawLogValue(Zn)
                                End If
                            Next
                        Else
                            ' Without clipping, every raw point up to the count is copied,
                            ' including zero entries left by blank or partial lines.
                            NoPoints_Logs(LogSelect) = 0
                            AutoClip = False
                            'Now transfer values from NoPoints_RawLogs to NoPoints_Logs
                            For Zn = 1 To NoPoints_RawLogs(LogSelect)
                                NoPoints_Logs(LogSelect) += 1
                                LogDepth(LogSelect, NoPoints_Logs(LogSelect)) = RawLogDepth(Zn)
                                LogValue(LogSelect, NoPoints_Logs(LogSelect)) = RawLogValue(Zn)
                            Next
                        End If
                    Else
                        ' This is the same full copy as the No answer, used when no positive layer
                        ' range exists; AutoClip records that no clipping took place.
                        NoPoints_Logs(LogSelect) = 0
                        AutoClip = False
                        'Now transfer values from NoPoints_RawLogs to NoPoints_Logs
                        For Zn = 1 To NoPoints_RawLogs(LogSelect)
                            NoPoints_Logs(LogSelect) += 1
                            LogDepth(LogSelect, NoPoints_Logs(LogSelect)) = RawLogDepth(Zn)
                            LogValue(LogSelect, NoPoints_Logs(LogSelect)) = RawLogValue(Zn)
                        Next
                    End If
                    ' The refresh runs only after a dialog OK; calling the selection handler
                    ' directly with lstWellName2 as sender reruns it without changing the
                    ' selection.
                    Call Display_Log_Data(LogWell(LogSelect), LogSelect)
                    Call lstWellName2_SelectedIndexChanged(lstWellName2, New System.EventArgs())

                End If

            End With
        Catch ex As Exception
            ' Any parse, file or index error ends up here, and this log keeps the point count
            ' already reached, which is zero if the failure happened while reading.
            MessageBox.Show(ex.Message, Me.Text)
        Finally
            ' rdr is still Nothing when the dialog was cancelled or the file never opened, so it
            ' is closed only if it was created.
            If Not (rdr Is Nothing) Then
                rdr.Close()
            End If
        End Try
    End Sub

End Class
