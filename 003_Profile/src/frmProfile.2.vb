Imports DevComponents.DotNetBar
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports System.IO
Imports System.IO.IsolatedStorage
Imports System.Drawing.Printing
Imports C1.Win.C1Ribbon
Imports C1.Win.C1Command
Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math
Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ' ************************************************************************************************
    ' CLASS LEVEL VARIABLES
    ' ************************************************************************************************
    Private myLicenseFile As String = Application.StartupPath & "\License.dat"

    ' GLOBAL VARIABLES
    ' Class Level Variables
    ' Public Scenario variables
    Public BU(200) As Double
    ''' <summary>
    ''' Holds the shared well-by-month arrays that the form's production, schedule and facility
    ''' calculations read and write, plus the constructor, the close handling and two startup gates.
    ''' Check_Lic reads five license fields, rebuilds a key with EnigmaEncrypt from the company,
    ''' product, licensee and version values joined together, and closes the form when the stored
    ''' key does not match. Check_Trial disables saving, records a trial start in the registry on
    ''' first run, cross-checks several encrypted registry values against one another, and shows the
    ''' splash form with the runs and days left. It then writes back the reduced counters. Both
    ''' gates call Me.Close on any mismatch or exception, and that close passes through FormClosing
    ''' and its save prompt.
    ''' </summary>
    Dim monthly_WWellProd(150, 2400) As Double
    ''' <summary>
    ''' VB array bounds are inclusive, so each well-by-month table has indices 0 to 150 for wells
    ''' and 0 to 2400 for months (151 by 2401 elements), and the cumulative table has the same shape
    ''' as the rate table.
    ''' </summary>
    Dim monthly_CumWWellProd(150, 2400) As Double
    Public monthly_Welllife(150) As Integer
    Public monthly_wlCumProd(150) As Double
    Public monthly_wlWelllife(150) As Double
    Dim iMaxWellLife As Integer
    Public WellName(150) As String
    Dim monthly_WWellQi(150) As Double
    Dim monthly_WYears(150) As Double 'Monthly Well Life in Years
    Dim monthly_WDecType(150) As String
    Dim monthly_WDecline(150) As Double
    Dim monthly_Wnfactor(150) As Double
    Dim monthly_WQa(150) As Double
    Public SchedEnable(150) As Boolean
    ''' <summary>
    ''' The schedule rate, cumulative and report tables use the same 151 by 2401 well-by-month shape
    ''' as the well production tables above.
    ''' </summary>
    Dim monthly_SchedProd(150, 2400) As Double
    Dim monthly_CumSchedProd(150, 2400) As Double
    Dim SchedWellProd(150, 2400) As Double ' Monthly Schedule production rate by each well (stb/m)
    Dim rpt_SchedProd(150, 2400) As Double
    Dim rpt_CumSchedProd(150, 2400) As Double
    Public SRecoveryType As String = "Simple"
    ''' <summary>
    ''' krw and kro hold 22 entries each, at indices 0 to 21.
    ''' </summary>
    Dim krw(21) As Double
    Dim kro(21) As Double
    Dim oldEarlyValue As Integer = 0
    Dim oldLateValue As Integer = 0
    ''' <summary>
    ''' All three names are declared as Double arrays with indices 0 to 150.
    ''' </summary>
    Public NpN(150), fw(150), WGR(150) As Double
    ' Facility variables
    ' Daily Facility limits
    Public facYear(150) As Integer
    ''' <summary>
    ''' The facility limit arrays run in parallel with facYear and share its index.
    ''' </summary>
    Public facDowntime(150), facOilSep(150), facTotLiq(150) As Double
    Public facWatProd(150), facWatInj(150), facGasInj(150), facGasComp(150) As Double
    ' Facility constraints daily conversion
    Public DowntimeCon(150), OilSepCon(150), TotLiqCon(150) As Double
    ''' <summary>
    ''' These hold the daily-converted constraints, one slot per entry of the matching fac array.
    ''' </summary>
    Public WatProdCon(150), WatInjCon(150), GasInjCon(150), GasCompCon(150) As Double
    Public CalcSuccess As Boolean = True
    Dim FieldTable As New DataTable("FieldTableInput")
    Dim WellTable As New DataTable("WellTableInput")
    Dim FT_TS As New DataGridTableStyle
    Public CalcAssocWells As Boolean = True
    Public CalcAssocHydProd As Boolean = True
    Public CalcAssocWatProd As Boolean = True
    ''' <summary>
    ''' Holds 42 values, indices 0 to 41, rising from 0 to 10 with 1.5 at index 21.
    ''' </summary>
    Public CoreyNo() As Double = {0, 0.05, 0.059268791, 0.070255791, 0.083279516, 0.098717524, 0.117017366, 0.138709556, _
                                  0.164422953, 0.194902992, 0.231033293, 0.273861279, 0.324628537, 0.384806817, 0.456140695, _
                                  0.540698149, 0.64093051, 0.759743526, 0.900581603, 1.067527653, 1.265421463, 1.5, _
                                  1.649250772, 1.813352073, 1.993781538, 2.192163827, 2.410285257, 2.650109881, 2.913797178, _
                                  3.203721498, 3.522493436, 3.872983346, 4.258347183, 4.68205492, 5.147921795, 5.660142664, _
                                  6.223329773, 6.842554289, 7.523391964, 8.271973337, 9.095038943, 10}
    ''' <summary>
    ''' After the leading 0, this holds the CoreyNo values from index 1 to 41 in reverse order, so
    ''' both tables give 1.5 at index 21.
    ''' </summary>
    Public CoreyNw() As Double = {0, 10, 9.095038943, 8.271973337, 7.523391964, 6.842554289, 6.223329773, 5.660142664, _
                                  5.147921795, 4.68205492, 4.258347183, 3.872983346, 3.522493436, 3.203721498, 2.913797178, _
                                  2.650109881, 2.410285257, 2.192163827, 1.993781538, 1.813352073, 1.649250772, 1.5, _
                                  1.265421463, 1.067527653, 0.900581603, 0.759743526, 0.64093051, 0.540698149, 0.456140695, _
                                  0.384806817, 0.324628537, 0.273861279, 0.231033293, 0.194902992, 0.164422953, 0.138709556, _
                                  0.117017366, 0.098717524, 0.083279516, 0.070255791, 0.059268791, 0.05}

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Runs after InitializeComponent so the designer-created controls exist when the
        ' recent-document list is set up.
        InitializeRecentDocumentList()
    End Sub

    ' ************************************************************************************************
    ' EXIT THE PROFILE PROGRAM
    ' ************************************************************************************************
    Private Sub frmProfile_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When PromptToSaveDocument returns False the close is cancelled and the form stays open.
        ' This applies to every Me.Close in this class, including the ones in the license and
        ' trial checks.
        If Not PromptToSaveDocument() Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' The menu double-click and the Exit button both go through Me.Close, so the save prompt in
    ''' FormClosing still runs.
    ''' </summary>
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonApplicationMenu1.DoubleClick, ExitButton.Click
        Me.Close()
    End Sub
    ' ************************************************************************************************
    ' CHECK LICENSE SUBROUTINE
    ' ************************************************************************************************
    Private Sub Check_Lic()
        Dim sCompare1, sCompare2 As String
        Dim bCheck As Boolean = False
        Try

            ' The five values read here are the only inputs to the key comparison below.
            LicenseXMLNodeValues(myLicenseFile, LICENSEDTO, COMPANY, PRODUCTID, VERSIONID, LICENSEID)
            If LICENSEDTO = Nothing Or COMPANY = Nothing Or PRODUCTID = Nothing Or VERSIONID = Nothing Or LICENSEID = Nothing Then bCheck = False

            'Trim the license key from the license.dat file
            LICENSEID = Microsoft.VisualBasic.Right(LICENSEID, Len(LICENSEID) - 1)
            ' Together with the previous line this drops one character from each end of the stored
            ' key, so a key stored as "{ABC}" is compared as "ABC".
            LICENSEID = Microsoft.VisualBasic.Left(LICENSEID, Len(LICENSEID) - 1)

            'Join the product specific data together
            sCompare1 = (COMPANY) + (PRODUCTID) + (LICENSEDTO) + (VERSIONID)

            'Encrypt product specific data to generate the key
            sCompare2 = EnigmaEncrypt(sCompare1)

            'Test the license key in License.dat file with the generated key
            If LICENSEID = sCompare2 And LICENSEID <> Nothing And VERSIONID <> Nothing And Microsoft.VisualBasic.Left(PRODUCTID, 3) = "500" Then bCheck = True

            ' The product id must also be exactly 12 characters long, and this overrides a key
            ' match: a "500" prefix with nine more characters passes.
            If Not Microsoft.VisualBasic.Len(PRODUCTID) = 12 Then bCheck = False

            If Not bCheck Then
                ' A failed check tells the user and closes the form.
                MsgBox("Invalid License information found in License.dat file." & vbCrLf & vbCrLf & _
                       "If you have obtained the License Key legally" & vbCrLf & _
                       "then please contact your customer support at : " & vbCrLf & vbCrLf & _
                       "http://www.SollaBex.example", MsgBoxStyle.Critical, "License Validation Failed")
                Me.Close()
            End If

        Catch ex As Exception
            ' Any exception raised while reading or comparing the license also ends in a close.
            MsgBox(ex.Message)
            Me.Close()
        End Try
    End Sub
    ' ************************************************************************************************
    ' CHECK TRIAL SUBROUTINE
    ' ************************************************************************************************
    Private Sub Check_Trial()
        ' Both save buttons are disabled first, and nothing in this method enables them again, so
        ' the trial run cannot save even when every check passes.
        SaveDocumentButton.Enabled = False
        SaveDocumentAsButton.Enabled = False

        Try
            Dim iTrialStart, iTrialExpire, iTrialNoCheck, iTrialLimit As Integer
            Dim iTrialRem As Integer
            Dim TPass As String
            Dim sTP, TrialString, sTPass, sMachineReg, sMachineRegEncrypt, sMachineRegCompare As String
            Dim frmSPS As frmSplash
            Dim myDate As Date
            Dim reg As Object
            Dim NoMonths As Integer
            Dim iChkMadeReg As Integer
            Dim sTrialRem As String
            Dim sTrialNoCheck As String
            Dim sTrialFlag As String
            Dim iMachineRegDate As Integer
            Dim sMachineRegDateEncrypt As String
            Dim sTBegin As String
            Dim sTFlag As String
            Dim iTFlag As Integer
            Dim iCurDate As Integer
            Dim sTMFlag As String
            Dim iTMFlag As Integer

            ' NoMonths is added to an OLE Automation day number below, where one unit is one day,
            ' so the trial window ends five days after the recorded start. iTrialLimit is the
            ' starting count of runs.
            NoMonths = 5
            iTrialLimit = 5
            ' A second encrypted copy of the start day is kept under a separate registry key, and
            ' its absence is what marks a first run.
            sMachineRegDateEncrypt = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Adobe\Reader\PSSP", "XCheck", Nothing)
            ' ************************************************************************************************************
            ' SET INITIAL TRIAL PARAMETERS
            ' ************************************************************************************************************
            If sMachineRegDateEncrypt = Nothing Then
                myDate = Now()
                ' The start is stored as the rounded OA date serial, a whole day count.
                iMachineRegDate = Math.Round(myDate.ToOADate)
                ' The three-letter "PSL" prefix puts the day number at offset 3, where
                ' Substring(3, 5) reads it back below.
                sMachineReg = EnigmaEncrypt("PSL" & CStr(iMachineRegDate) & APP_NAME)
                ' Stored as two digits, the first for days left and the second for runs left, so 5
                ' and 5 give "55".
                sTrialFlag = EnigmaEncrypt(CStr(NoMonths) & CStr(iTrialLimit))
                ' CREATE REGISTRY KEY AND WRITE VALUES
                reg = My.Computer.Registry.CurrentUser.CreateSubKey("Software\SollaBex\Profile")
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SollaBex\Profile", "TrialStart", CStr(iMachineRegDate), Microsoft.Win32.RegistryValueKind.String)
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SollaBex\Profile", "TrialCount", CStr(iTrialLimit), Microsoft.Win32.RegistryValueKind.String)
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SollaBex\Profile", "TrialPassword", sMachineReg, Microsoft.Win32.RegistryValueKind.String)
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SollaBex\Profile", "TrialCheck", sTrialFlag, Microsoft.Win32.RegistryValueKind.String)
                ' Mirror copy of the start day, later compared against TrialStart.
                sMachineRegDateEncrypt = EnigmaEncrypt(CStr(iMachineRegDate))
                reg = My.Computer.Registry.CurrentUser.CreateSubKey("Software\Adobe\Reader\PSSP")
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Adobe\Reader\PSSP", "XCheck", sMachineRegDateEncrypt, Microsoft.Win32.RegistryValueKind.String)
            End If
            ' ************************************************************************************************************
            ' GET THE REGISTRY VALUES
            iTrialStart = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SollaBex\Profile", "TrialStart", Nothing)
            sTrialNoCheck = EnigmaDecrypt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SollaBex\Profile", "TrialPassword", Nothing))
            sTPass = sTrialNoCheck
            ' Takes the five characters that follow the prefix, which is the day number written at
            ' first run.
            TPass = sTPass.Substring(3, 5)
            iChkMadeReg = TPass
            ' The decrypted day must equal the plain TrialStart value, so editing one of them
            ' without the other fails.
            If iTrialStart <> iChkMadeReg Then
                MsgBox("Trial parameters have been manually modified. Therefore I'm Exiting !!!")
                Me.Close()
            End If
            ' GET THE TRIAL FLAG TO KNOW HOW MANY LEFT
            iTrialRem = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SollaBex\Profile", "TrialCount", Nothing)
            ' Each launch uses up one run, with a floor of 0, so a stored 5 is shown as 4.
            If iTrialRem > 0 Then
                iTrialRem = iTrialRem - 1
            Else
                iTrialRem = 0
            End If
            ' SEE IF TRIAL LIMIT HAS EXPIRED
            iTrialExpire = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SollaBex\Profile", "TrialStart", Nothing)) + NoMonths
            ' GET DATE DIFFERENCE
            iTrialNoCheck = iTrialExpire - CInt(Now.ToOADate)
            ' Example: start 45000 gives an expiry of 45005, so day 45002 leaves 3 days, and from
            ' 45005 on the count is held at 0. CInt rounds the time of day, so from midday the
            ' current date counts as the next day.
            If iTrialExpire - CInt(Now.ToOADate) > 0 Then
                iTrialNoCheck = iTrialExpire - CInt(Now.ToOADate)
            Else
                iTrialNoCheck = 0
            End If
            ' SEE IF TRIAL CHECK HAS BEEN MODIFIED
            sTrialFlag = EnigmaDecrypt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SollaBex\Profile", "TrialCheck", Nothing))
            ' The mirror copy is decrypted back to a day number for the final comparison.
            sMachineRegDateEncrypt = EnigmaDecrypt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Adobe\Reader\PSSP", "XCheck", Nothing))
            iMachineRegDate = sMachineRegDateEncrypt

            ' Each flag is a single character: the days left and the runs left as stored at the
            ' previous launch.
            iTFlag = sTrialFlag.Substring(0, 1)
            iTFlag = CInt(iTFlag)
            iTMFlag = sTrialFlag.Substring(1, 1)
            iTMFlag = CInt(iTMFlag)

            ' Days left can only fall between launches, so a current value above the stored one
            ' means the dates were altered.
            If iTFlag < iTrialNoCheck Then
                MsgBox("Trial parameters have been manually modified. Therefore I'm Exiting !!!")
                Me.Close()
            End If

            ' SEE IF TRIAL FLAG HAS BEEN MODIFIED
            If iTMFlag < iTrialRem Then
                MsgBox("Trial parameters have been manually modified. Therefore I'm Exiting !!!")
                Me.Close()
            End If

            ' SEE IF DATE HAS BEEN CHANGED VIA WINREG
            If iMachineRegDate <> iTrialStart Then
                MsgBox("Trial parameters have been manually modified. Therefore I'm Exiting !!!")
                Me.Close()
            End If
            ' SHOW THE SPLASH SCREEN
            frmSPS = New frmSplash
            ' The splash shows the runs and days that remain, and any dialog result continues the
            ' same way.
            frmSPS.txtNoTrials.Text = iTrialRem
            frmSPS.txtNoDays.Text = iTrialNoCheck

            If frmSPS.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            End If
            ' SAVE THE TRIAL FLAGS VALUE AND ENCRYPT IT IN THE REGISTRY
            sTBegin = iTrialNoCheck
            sTFlag = iTrialRem
            ' The current days and runs, for example "3" and "4" as "34", become the baseline
            ' checked at the next launch.
            sTrialFlag = EnigmaEncrypt(CStr(sTBegin) + CStr(sTFlag))
            reg = My.Computer.Registry.CurrentUser.OpenSubKey("Software\SollaBex\Profile", True)
            ' Both counters are saved before the expiry test, so the reduced run count is kept
            ' even on the launch that ends the trial. That launch closes once runs or days reach
            ' 0.
            reg.SetValue("TrialCheck", sTrialFlag, Microsoft.Win32.RegistryValueKind.String)
            reg.SetValue("TrialCount", CStr(iTrialRem), Microsoft.Win32.RegistryValueKind.String)

            ' SEE IF TRIAL VALUES HAVE EXPIRED
            If iTrialRem <= 0 Or iTrialNoCheck <= 0 Then Me.Close()
            ' ***************************************************************************************
        Catch ex As Exception
            ' Any failure, such as an unreadable or malformed registry value, shows its message
            ' and closes the form.
            MsgBox(ex.Message)
            Me.Close()
        End Try
    End Sub
End Class
