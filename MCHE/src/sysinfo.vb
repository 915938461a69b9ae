Option Strict Off
Option Explicit On
Imports Microsoft.Win32
''' <summary>
''' Facts about Windows: its version, the folders it keeps in the registry and its product id.
''' </summary>
Module sysinfo

	Const WINDOWS95 As Short = 1
	Const WINDOWS98 As Short = 2
	Const WINDOWS98SE As Short = 3
	Const WINDOWSME As Short = 4
	Const WINDOWS2K As Short = 5
	Const WINDOWSXP As Short = 6

	Const ShellFolders As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders"
	Const WindowsNTVersion As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion"
	Const WindowsVersion As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion"

	''' <summary>
	''' One of the WINDOWS* codes, or 0 for a platform that is none of them.
	''' </summary>
	Public Function GetWindowsInfo() As Short
		Dim Version As Version = Environment.OSVersion.Version
		Select Case Environment.OSVersion.Platform
			Case PlatformID.Win32Windows
				Select Case Version.Minor
					Case 0
						Return WINDOWS95
					Case 10
						If Version.Build >= 2222 Then Return WINDOWS98SE
						Return WINDOWS98
					Case 90
						Return WINDOWSME
				End Select
			Case PlatformID.Win32NT
				If Version.Major = 5 And Version.Minor = 0 Then Return WINDOWS2K
				If Version.Major >= 5 Then Return WINDOWSXP
		End Select
		Return 0
	End Function

	''' <summary>
	''' A folder as Windows keeps it in the registry; "" when it is not set.
	''' </summary>
	Public Function GetPath(ByVal Name As String) As String
		Select Case Name
			Case "Cache", "History", "Fonts"
				Return CStr(Registry.GetValue(ShellFolders, Name, ""))
			Case "CookiePath"
				Return CStr(Registry.GetValue(ShellFolders, "Cookies", ""))
			Case "WinRoot"
				Return CStr(Registry.GetValue(WindowsNTVersion, "SystemRoot", ""))
			Case "ProgFilesPath"
				Return CStr(Registry.GetValue(WindowsVersion, "ProgramFilesDir", ""))
			Case "CommonFilesPath"
				Return CStr(Registry.GetValue(WindowsVersion, "CommonFilesDir", ""))
		End Select
		Return ""
	End Function

	''' <summary>
	''' The Windows product id: where Windows NT keeps it, else where Windows 9x does; "" when
	''' neither is set.
	''' </summary>
	Public Function GetWinPID() As String
		GetWinPID = CStr(Registry.GetValue(WindowsNTVersion, "ProductId", ""))
		If GetWinPID = "" Then GetWinPID = CStr(Registry.GetValue(WindowsVersion, "ProductId", ""))
	End Function

End Module
