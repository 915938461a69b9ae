' Stores the program's options, license data and usage counters in the local-machine registry, and
' exposes them to the main form and other modules. GetMCHESettings writes a default for each
' missing option and then loads each checkbox through SetChkBox. ChkState writes a checkbox back
' under the same value name using the same 0, 1, 2 codes. CheckLicense derives a number from the
' stored serial through TranslateValue and compares it with the stored key code. CheckUsage and
' IncrUseCount keep two copies of a run counter in separate keys and reconcile them to the larger
' value. The subscription date is kept as yyyyMMdd in the default value of its own key and shown
' as MM/dd/yyyy.
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Module setctrl

#Region "Internet Status Declarations"
''' <summary>
''' These are flag bits InternetGetConnectedState can return through its first argument; Online
''' passes a flags variable but decides on the return value alone.
''' </summary>
Public Const INTERNET_CONNECTION_LAN As Integer = &H2
Public Const INTERNET_CONNECTION_MODEM As Integer = &H1

''' <summary>
''' Returns nonzero when the machine reports an internet connection, and writes connection-type
''' flags into lpSFlags.
''' </summary>
Public Declare Function InternetGetConnectedState Lib "wininet.dll" _
   (ByRef lpSFlags As Integer, ByVal dwReserved As Integer) As Integer
#End Region

#Region "Registry Declarations"
''' <summary>
''' This subkey under HKEY_LOCAL_MACHINE holds every option, the serial, the key code and the Stop
''' flag; the usage counters and the subscription date live under other keys.
''' </summary>
Private Const RegSection As String = "SOFTWARE\Evvovan Innovations\MCHE\2005"

Private Const HKEY_CLASSES_ROOT As Long = &H80000000
Private Const HKEY_CURRENT_USER As Long = &H80000001
Private Const HKEY_LOCAL_MACHINE As Long = &H80000002
Private Const HKEY_USERS As Long = &H80000003
Private Const HKEY_PERFORMANCE_DATA As Long = &H80000004
Private Const HKEY_CURRENT_CONFIG As Long = &H80000005
Private Const HKEY_DYN_DATA As Long = &H80000006

Public Declare Function RegCreateKeyEx Lib "advapi32.dll" Alias "RegCreateKeyExA" (ByVal hKey As Long, ByVal lpSubKey As String, ByVal Reserved As Long, ByVal lpClass As Long, ByVal dwOptions As Long, ByVal samDesired As Long, ByVal lpSecurityAttributes As Long, ByRef phkResult As Long, ByRef lpdwDisposition As Long) As Long
#End Region


#Region "Checkboxes"

    ''' <summary>
    ''' Writes the checkbox's tri-state as 0 for unchecked, 1 for checked and 2 for indeterminate,
    ''' the same codes SetChkBox reads back, so the two must change together.
    ''' </summary>
    Public Function ChkState(ByVal Con As System.Windows.Forms.CheckBox, ByVal RegKey As String)
        Select Case Con.CheckState
            Case CheckState.Unchecked
                RegistryHelpers.SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, RegKey, 0)
            Case CheckState.Checked
                RegistryHelpers.SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, RegKey, 1)
            Case CheckState.Indeterminate
                RegistryHelpers.SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, RegKey, 2)
        End Select
    End Function
#End Region

    Public Function Online() As Boolean
        Dim I As Integer = 0

        Select Case InternetGetConnectedState(I, 0) <> 0
            Case True
                Online = True
            Case False
                Online = False
        End Select

    End Function

    ''' <summary>
    ''' Returns True only when a serial and a nonzero key code are stored and the key code equals a
    ''' number derived from the serial. "None" and 0 are the defaults written by GetMCHESerial and
    ''' GetMCHERegCode, so an install without them exits early with False.
    ''' </summary>
    Public Function CheckLicense() As Boolean
        Dim C(17) As String
        Dim x As Short
        Dim B As Double
        Dim N As String
        Dim DC(3) As Double

        CheckLicense = False
        If GetMCHESerial() = "None" Then Exit Function

        N = GetMCHESerial()
        If GetMCHERegCode() = 0 Then Exit Function
        ' The key code is formatted as a whole-number string and implicitly converted to Double,
        ' so it can be compared with the Double product M.
        B = VB6.Format(GetMCHERegCode(), "#0")
        ' Peels the first 17 characters of the serial into C(1) through C(17), consuming N from
        ' the left; a serial shorter than 17 characters gives Right a negative length, which
        ' throws.
        For x = 1 To 17
            C(x) = Left(N, 1)
            N = Right(N, Len(N) - 1)
        Next x
        ' Each five-character group yields (v1*v2*v3 + v4)/v5, rounded, where v is TranslateValue
        ' of each character. With values 2, 3, 4, 5, 6 this is 2*3*4 = 24, plus 5 is 29, divided
        ' by 6 is 4.83, which rounds to 5. Characters 6 and 12 never enter the computation.
        DC(1) = TranslateValue(C(1)) * TranslateValue(C(2))
        DC(1) = DC(1) * TranslateValue(C(3))
        DC(1) = DC(1) + TranslateValue(C(4))
        DC(1) = DC(1) / TranslateValue(C(5))
        ' Floor of x + 0.5 rounds halves upward, unlike Math.Round's default banker's rounding.
        DC(1) = Math.Floor(DC(1) + 0.5)
        DC(2) = TranslateValue(C(7)) * TranslateValue(C(8))
        DC(2) = DC(2) * TranslateValue(C(9))
        DC(2) = DC(2) + TranslateValue(C(10))
        DC(2) = DC(2) / TranslateValue(C(11))
        DC(2) = Math.Floor(DC(2) + 0.5)
        DC(3) = TranslateValue(C(13)) * TranslateValue(C(14))
        DC(3) = DC(3) * TranslateValue(C(15))
        DC(3) = DC(3) + TranslateValue(C(16))
        DC(3) = DC(3) / TranslateValue(C(17))
        DC(3) = Math.Floor(DC(3) + 0.5)
        Dim M As Double
        ' The three rounded group values are multiplied. A character outside 0-9 and A-Z
        ' translates to 0; used as a divisor it makes the value infinite or NaN, so the comparison
        ' below fails.
        M = DC(1) * DC(2) * DC(3)

        If B = M Then
            CheckLicense = True
        Else
            CheckLicense = False
        End If

    End Function

    ''' <summary>
    ''' Returns True while both run counters are below 3. Each IncrUseCount call raises both
    ''' counters by one, so after three calls starting from zero this returns False.
    ''' </summary>
    Public Function CheckUsage() As Boolean
        Dim nos, sn As Long

        CheckUsage = False
        ' Makes sure the first counter's key and its NOS value exist, starting the counter at 0.
        If CheckRegistryKey(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\MyComputer\EHCM") = False Then
            CreateRegistryKey(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\MyComputer\EHCM")
        End If
        If GetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\MyComputer\EHCM", "NOS") Is Nothing Then
            SetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\MyComputer\EHCM", "NOS", 0)
        End If

        If CheckRegistryKey(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID\JJM") = True Then
            CreateRegistryKey(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID\JJM")
        End If
        If GetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID\JJM", "SN") Is Nothing Then
            SetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID\JJM", "SN", 0)
        End If

        ' Copies the larger counter into the smaller so that lowering or deleting one copy does
        ' not reset usage; for example, NOS 1 and SN 2 both become 2.
        Try
            nos = CLng(GetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\MyComputer\EHCM", "NOS"))
            sn = CLng(GetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID\JJM", "SN"))
            If nos < sn Then
                SetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\MyComputer\EHCM", "NOS", sn)
            End If
            If sn < nos Then
                SetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID\JJM", "SN", nos)
            End If

            If nos < 3 And sn < 3 Then
                CheckUsage = True
            End If
        Catch
            CheckUsage = True
        End Try
    End Function

#Region "Set Controls for GetMCHESettings Procedure"
    ''' <summary>
    ''' Stored values other than 0, 1 or 2 leave the checkbox unchanged; a value CShort cannot
    ''' convert throws.
    ''' </summary>
    Public Function SetChkBox(ByVal Con As System.Windows.Forms.CheckBox, ByVal RegValName As String)
        Select Case CShort(GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, RegValName))
            Case 0
                Con.CheckState = CheckState.Unchecked
            Case 1
                Con.CheckState = CheckState.Checked
            Case 2
                Con.CheckState = CheckState.Indeterminate
        End Select
    End Function
#End Region

    ''' <summary>
    ''' Creates RegSection when absent, then for each option writes a default of 0, 1 or 2 if the
    ''' value is missing before calling SetChkBox. This order means each box reads a stored value
    ''' rather than an absent one.
    ''' </summary>
    Public Function GetMCHESettings()

        Dim SetFile As String
        SetFile = Get_App_Path()

        'Register Checks
        If CheckRegistryKey(HKEY_LOCAL_MACHINE, RegSection) = False Then CreateRegistryKey(HKEY_LOCAL_MACHINE, RegSection)

        'See if reg vars created
        If GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "HDScanWarning") Is Nothing Then SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "HDScanWarning", 0)
        If GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "ScanAppPaths") Is Nothing Then SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "ScanAppPaths", 1)
        SetChkBox(MCHEForm.DefInstance.chkScanRegAppPaths, "ScanAppPaths")

        If GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "ScanFontEntries") Is Nothing Then SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "ScanFontEntries", 1)
        SetChkBox(MCHEForm.DefInstance.chkScanRegFonts, "ScanFontEntries")

        If GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "ScanUninstalls") Is Nothing Then SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "ScanUninstalls", 1)
        SetChkBox(MCHEForm.DefInstance.chkScanRegUninstall, "ScanUninstalls")

        If GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "ScanActiveX") Is Nothing Then SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "ScanActiveX", 1)
        SetChkBox(MCHEForm.DefInstance.chkCLSIDs, "ScanActiveX")

        If GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "ClearRecentFiles") Is Nothing Then SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "ClearRecentFiles", 0)
        SetChkBox(MCHEForm.DefInstance.chkClearRecent, "ClearRecentFiles")

        If GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "ClearHistory") Is Nothing Then SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "ClearHistory", 0)
        SetChkBox(MCHEForm.DefInstance.chkClearINetHistory, "ClearHistory")

        If GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "CleanTempFiles") Is Nothing Then SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "CleanTempFiles", 0)
        SetChkBox(MCHEForm.DefInstance.chkClnTemp, "CleanTempFiles")

        If GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "CleanCookies") Is Nothing Then SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "CleanCookies", 0)
        SetChkBox(MCHEForm.DefInstance.chkDelCookies, "CleanCookies")

        If GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "CleanPatchUninstalls") Is Nothing Then SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "CleanPatchUninstalls", 1)
        SetChkBox(MCHEForm.DefInstance.chkClnUninstall, "CleanPatchUninstalls")

        If GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "RegisterFonts") Is Nothing Then SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "RegisterFonts", 2)
        SetChkBox(MCHEForm.DefInstance.chkFontFiles, "RegisterFonts")

        If GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "CleanTempInetFiles") Is Nothing Then SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "CleanTempInetFiles", 1)
        SetChkBox(MCHEForm.DefInstance.chkTempINet, "CleanTempInetFiles")

        If GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "Immunize") Is Nothing Then SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "Immunize", 1)
        SetChkBox(MCHEForm.DefInstance.chkBlockSpyware, "Immunize")

        If GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "SpywareScan") Is Nothing Then SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "SpywareScan", 1)
        SetChkBox(MCHEForm.DefInstance.chkRemoveSpyware, "SpywareScan")

        If GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "ClearURLs") Is Nothing Then SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "ClearURLs", 0)
        SetChkBox(MCHEForm.DefInstance.chkClearTypedURLs, "ClearURLs")

        If GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "EmptyRecycleBin") Is Nothing Then SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "EmptyRecycleBin", 0)
        SetChkBox(MCHEForm.DefInstance.chkEmptyRecycleBin, "EmptyRecycleBin")

        'Stop cleaning process
        If GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "Stop") Is Nothing Then
            SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "Stop", 0)
        Else
            SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "Stop", 0)
        End If
    End Function

    ''' <summary>
    ''' Writes "None" when no serial is stored, the marker CheckLicense treats as unregistered, and
    ''' then returns the stored string.
    ''' </summary>
    Public Function GetMCHESerial() As String
        If GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "MCHESerial") Is Nothing Then SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "MCHESerial", "None")
        GetMCHESerial = CType(GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "MCHESerial"), String)
    End Function

    ''' <summary>
    ''' Defaults to 0, which CheckLicense treats as having no key code; a non-numeric stored value
    ''' makes the conversion to Long throw.
    ''' </summary>
    Public Function GetMCHERegCode() As Long
        If GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "KeyCode") Is Nothing Then SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "KeyCode", 0)
        GetMCHERegCode = CType(GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "KeyCode"), Long)
    End Function

    ''' <summary>
    ''' Reads the date stored as yyyyMMdd in the default value of its key and returns it as
    ''' MM/dd/yyyy; a missing or empty value returns "". The first four characters become the year,
    ''' and the last four are split into month and day.
    ''' </summary>
    Public Function GetMCHESubDate() As String
        Dim SubDate As String
        Dim SubMonth As String
        Dim SubDay As String
        Dim SubYear As String
        Dim ay() As String

        SubDate = CType(GetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID\AJJ", ""), String)
        If SubDate Is Nothing Or SubDate = "" Then
            SubDate = ""
        Else
            SubYear = Left(SubDate, 4)
            SubDate = Right(SubDate, 4)
            SubMonth = Left(SubDate, 2)
            SubDay = Right(SubDate, 2)

            ReDim ay(4)
            ay(0) = SubMonth : ay(1) = "/"
            ay(2) = SubDay : ay(3) = "/"
            ay(4) = SubYear
            SubDate = Join(ay, "")
        End If

        GetMCHESubDate = SubDate
    End Function

    Public Function SetMCHESubDate() As Boolean
        Dim SubDate As String
        Dim SubMonth As String
        Dim SubDay As String
        Dim SubYear As String
        ' The invariant culture fixes the layout at MM/dd/yyyy. The first two characters are the
        ' month, the last seven give dd/yyyy, and that splits into the day and the year, yielding
        ' yyyyMMdd.
        SubDate = Today().ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture)
        SubMonth = Left(SubDate, 2)
        SubDate = Right(SubDate, 7)
        SubDay = Left(SubDate, 2)
        SubYear = Right(SubDate, 4)
        SubDate = SubYear + SubMonth + SubDay

        ' Writes only when no date is stored yet, and returns True in that case; an existing date
        ' is kept and the function returns False.
        If GetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID\AJJ", "") Is Nothing Or GetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID\AJJ", "") = "" Then
            CreateRegistryKey(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID\AJJ")
            SetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID\AJJ", "", SubDate)
            SetMCHESubDate = True
        End If
    End Function

    ''' <summary>
    ''' Uses the same yyyyMMdd conversion as SetMCHESubDate, but overwrites any stored date
    ''' unconditionally and always returns True.
    ''' </summary>
    Public Function RenewMCHESubDate() As Boolean
        Dim SubDate As String
        Dim SubMonth As String
        Dim SubDay As String
        Dim SubYear As String
        SubDate = Today().ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture)
        SubMonth = Left(SubDate, 2)
        SubDate = Right(SubDate, 7)
        SubDay = Left(SubDate, 2)
        SubYear = Right(SubDate, 4)
        SubDate = SubYear + SubMonth + SubDay

        SetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID\AJJ", "", SubDate)
        RenewMCHESubDate = True
    End Function

    Public Function MCHEVersion() As String
        ' Joins the major, minor, build and revision parts of the executing assembly's version
        ' with dots.
        MCHEVersion = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Build & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Revision
    End Function

    ''' <summary>
    ''' Maps a single character, case-insensitively, to the weight CheckLicense uses; anything
    ''' outside 0-9 and A-Z falls through and returns 0.
    ''' </summary>
    Public Function TranslateValue(ByVal W As String) As Short
        Select Case UCase(W)
            Case "0"
                TranslateValue = 11
            Case "1"
                TranslateValue = 34
            Case "2"
                TranslateValue = 17
            Case "3"
                TranslateValue = 2
            Case "4"
                TranslateValue = 27
            Case "5"
                TranslateValue = 25
            Case "6"
                TranslateValue = 16
            Case "7"
                TranslateValue = 35
            Case "8"
                TranslateValue = 6
            Case "9"
                TranslateValue = 9
            Case "A"
                TranslateValue = 19
            Case "B"
                TranslateValue = 21
            Case "C"
                TranslateValue = 15
            Case "D"
                TranslateValue = 12
            Case "E"
                TranslateValue = 28
            Case "F"
                TranslateValue = 18
            Case "G"
                TranslateValue = 22
            Case "H"
                TranslateValue = 20
            Case "I"
                TranslateValue = 24
            Case "J"
                TranslateValue = 36
            Case "K"
                TranslateValue = 32
            Case "L"
                TranslateValue = 26
            Case "M"
                TranslateValue = 31
            Case "N"
                TranslateValue = 29
            Case "O"
                TranslateValue = 5
            Case "P"
                TranslateValue = 23
            Case "Q"
                TranslateValue = 14
            Case "R"
                TranslateValue = 33
            Case "S"
                TranslateValue = 3
            Case "T"
                TranslateValue = 7
            Case "U"
                TranslateValue = 13
            Case "V"
                TranslateValue = 1
            Case "W"
                TranslateValue = 10
            Case "X"
                TranslateValue = 8
            Case "Y"
                TranslateValue = 4
            Case "Z"
                TranslateValue = 30
        End Select
    End Function

    ''' <summary>
    ''' Ensures both counters exist, raises the lower one to the higher, then adds one to each and
    ''' writes both back; for example, NOS 0 and SN 2 both become 3. The counters are Short, so
    ''' incrementing past 32767 overflows.
    ''' </summary>
    Public Function IncrUseCount()
        Dim NumOfUses, SN As Short
        If Not GetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\MyComputer\EHCM", "NOS") Is Nothing Then
        Else
            CreateRegistryKey(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\MyComputer\EHCM")
            SetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\MyComputer\EHCM", "NOS", 0)
        End If
        If Not GetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID\JJM", "SN") Is Nothing Then
        Else
            CreateRegistryKey(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID\JJM")
            SetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID\JJM", "SN", 0) 'New Entry - Start at 0
        End If
        NumOfUses = CType(GetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\MyComputer\EHCM", "NOS"), Short)
        SN = CType(GetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID\JJM", "SN"), Short)
        If NumOfUses < SN Then
            NumOfUses = SN
        End If
        If SN < NumOfUses Then
            SN = NumOfUses
        End If
        NumOfUses = NumOfUses + 1
        SN = SN + 1
        SetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\MyComputer\EHCM", "NOS", NumOfUses)
        SetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID\JJM", "SN", SN)
    End Function

    ''' <summary>
    ''' Builds a query-string fragment beginning with "&amp;" that carries the version, Windows
    ''' info, serial, key code, product ID, use count and the raw yyyyMMdd subscription date. A
    ''' missing NOS value converts to 0.
    ''' </summary>
    Public Function GetVars() As String
        Dim SubD, Str As String
        Dim NumOfUses As Short
        NumOfUses = CType(GetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\MyComputer\EHCM", "NOS"), Short)
        SubD = CType(GetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID\AJJ", ""), String)
        Str = "&ver=" & MCHEVersion() & "&winver=" & GetWindowsInfo() & "&SN=" & GetMCHESerial() & "&RC=" & GetMCHERegCode() & "&WPID=" & GetWinPID() & "&NU=" & CType(NumOfUses, String) & "&SUB=" & CType(SubD, String)
        GetVars = Str
    End Function

    ''' <summary>
    ''' Returns False only when Stop equals 1; a missing value or any other number lets work
    ''' continue.
    ''' </summary>
    Public Function Keepgoing() As Boolean
        If GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "Stop") = 1 Then
            Keepgoing = False
        Else
            Keepgoing = True
        End If
    End Function

    ''' <summary>
    ''' Returns True only when the stored serial is neither the exempt serial nor empty and
    ''' GetWinPID returns an empty string. Because an unset serial reads as "None", that case is
    ''' also subject to the product-ID check.
    ''' </summary>
    Public Function Banned() As Boolean
        Dim TheWPID As String
        Banned = False

        Select Case GetMCHESerial()
            ' This serial bypasses the product-ID check and leaves Banned False.
            Case "9TKK2-K30X7-RT3ZC"
                'allowed account
            Case ""
                Banned = False
            Case Else
                TheWPID = GetWinPID()
                If TheWPID = "" Then
                    Banned = True
                End If
        End Select

    End Function

    Public Function Get_App_Path() As String       'App.Path With "\" Added If Needed
        ' The base directory is where the runtime loaded the application from, which can differ
        ' from the process's current working directory.
        Get_App_Path = System.AppDomain.CurrentDomain.BaseDirectory
    End Function

End Module
