' Cleans the local machine and current user registry in a set of independent scans, each run by
' ScanRegistry when its checkbox on MCHEForm is checked. Each scan lists keys or values through
' RegistryHelpers, tests each entry (usually whether a referenced file exists through
' hdclean.DoesFileExist), and deletes entries that fail. Progress goes to formctrl's bars and
' status lines, and messages are written through logfileIO.MCHELog. Each scan keeps its deletion
' tally in a read-only text box on the form, which is also what the closing summary reads. Before
' each entry, the loops call DoEvents and then check setctrl.Keepgoing, so a stop can take effect
' between entries.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

Module regclean
	
	''' <summary>
	''' Position counter shared by the scans and passed to the progress bars. Each scan resets it to
	''' zero before its loop. ScanAppPaths declares a local of the same name, so it leaves this
	''' field alone.
	''' </summary>
	Dim SoFar As Double
	
	'================================================================================
	' Registry navigation functions
	'================================================================================
	
	
	Private Const WINDOWS95 As Short = 1
	Private Const WINDOWS98 As Short = 2
	Private Const WINDOWS98SE As Short = 3
	Private Const WINDOWSME As Short = 4
	Private Const WINDOWS2K As Short = 5
	Private Const WINDOWSXP As Short = 6
	
	' Registry root keys
	Private Const HKEY_CLASSES_ROOT As Integer = &H80000000
	''' <summary>
	''' These are the predefined registry root handles written as signed Integer literals. Only
	''' HKEY_LOCAL_MACHINE and HKEY_CURRENT_USER are used below.
	''' </summary>
	Private Const HKEY_CURRENT_USER As Integer = &H80000001
	Private Const HKEY_LOCAL_MACHINE As Integer = &H80000002
	Private Const HKEY_USERS As Integer = &H80000003
	Private Const HKEY_PERFORMANCE_DATA As Integer = &H80000004 ' WinNT only
	Private Const HKEY_CURRENT_CONFIG As Integer = &H80000005 ' Win98 only
	Private Const HKEY_DYN_DATA As Integer = &H80000006 ' Win95 only
	
	
	
	''' <summary>
	''' Reads the default value of each App Paths subkey as an executable path and deletes the whole
	''' subkey when that file is not found.
	''' </summary>
	Public Function ScanAppPaths() As Boolean
		
		Dim descriptor As String
		Dim RegistryKeyList1 As Collection
		Dim numSubKeys As Integer
		Dim SoFar As Double
		Dim keyindex As Object
		
		numSubKeys = 0
		
		' Clear invalid AppPaths entries
		RegistryKeyList1 = RegistryHelpers.EnumRegistryKeys(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths")
		
		
		' With no subkeys the loop is skipped, but the summary message below is still logged.
		numSubKeys = RegistryKeyList1.Count
		If numSubKeys > 0 Then
			SoFar = 0
			logfileIO.MCHELog(formctrl.UpdateStatus("-" & "Scanning " & CStr(numSubKeys) & " registry keys for invalid Application Paths", True))
			
			For	Each keyindex In RegistryKeyList1
				' Lets queued UI events run between keys. Keepgoing is checked right after, so a
				' cleared flag stops the scan before the next key is read or deleted.
				System.Windows.Forms.Application.DoEvents()
				SoFar = SoFar + 1
				If setctrl.Keepgoing = False Then
					' Jumping to ExitScan also skips the summary log, so a stopped scan writes no
					' total.
					GoTo ExitScan
				End If
				
				descriptor = RegistryHelpers.GetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\" & keyindex, "", Nothing)
				formctrl.UpdateStatus3(keyindex)
				
				If hdclean.DoesFileExist(descriptor) = False Then
					logfileIO.MCHELog(formctrl.UpdateStatus("--" & "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\" & keyindex & " points to a file that doesn't exist, deleting registry key.", False))
					' The text box serves as the tally. For example, "1,234" is parsed to 1234,
					' incremented, and shown again as "1,235" by the "###,##0" pattern.
					MCHEForm.DefInstance.ctDeletedAppPaths.Text = VB6.Format(CDbl(MCHEForm.DefInstance.ctDeletedAppPaths.Text) + 1, "###,##0")
					RegistryHelpers.DeleteRegistryKeys(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\" & keyindex)
				End If
				
				formctrl.UpdProgBar(SoFar, numSubKeys, "Scanning for Invalid App Paths: ")
				formctrl.UpdMainProgBar("Registry", "AppPaths", SoFar, numSubKeys)
			Next keyindex
		End If
		
		' The summary uses the total shown in the box, not a count kept by this call.
		If CDbl(MCHEForm.DefInstance.ctDeletedAppPaths.Text) > 0 Then
			logfileIO.MCHELog(formctrl.UpdateStatus("--" & "Found and fixed " & MCHEForm.DefInstance.ctDeletedAppPaths.Text & " invalid App Paths", True))
		Else
			logfileIO.MCHELog(formctrl.UpdateStatus("--" & "No invalid App Paths found.", True))
		End If
		
		
ExitScan: 
		
	End Function
	
	''' <summary>
	''' Checks each value under the Fonts key for the running Windows family. It deletes a value
	''' only when its font file is found neither in the system Fonts folder nor at the value taken
	''' as a path by itself.
	''' </summary>
	Public Function ScanFontRegKeys() As Boolean
		
		Dim RegistryValueList1 As Collection
		Dim numSubValues, keyIndex As Integer
		Dim valIndex As Object
		Dim descriptor As Object
		Dim sFile As String
		Dim UseNTFontsKey As Boolean = True
		
		numSubValues = 0
		
		' Values above WINDOWSME (WINDOWS2K, WINDOWSXP) use the Windows NT fonts key, the rest use
		' the Windows key. UseNTFontsKey remembers the branch so reads and deletes target the
		' same key.
		If sysinfo.GetWindowsInfo > WINDOWSME Then
			RegistryValueList1 = RegistryHelpers.EnumRegistryValues(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Fonts")
			UseNTFontsKey = True
		Else
			RegistryValueList1 = RegistryHelpers.EnumRegistryValues(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\Fonts")
			UseNTFontsKey = False
		End If
		
		' The values are collected before the loop, so deleting one does not change the collection
		' being walked.
		numSubValues = RegistryValueList1.Count
		
		If numSubValues > 0 Then
			SoFar = 0
			logfileIO.MCHELog(formctrl.UpdateStatus("-" & "Scanning " & CStr(numSubValues) & " registry values for invalid Font entries", True))
			
			For Each valIndex In RegistryValueList1
				System.Windows.Forms.Application.DoEvents()
				SoFar = SoFar + 1
				If setctrl.Keepgoing = False Then
					GoTo ExitScan
				End If
				
				If UseNTFontsKey Then
					descriptor = RegistryHelpers.GetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Fonts", CStr(valIndex), Nothing)
				Else
					descriptor = RegistryHelpers.GetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\Fonts", CStr(valIndex), Nothing)
				End If

				formctrl.UpdateStatus3(descriptor)

				' For a value holding "arial.ttf", the first test is Fonts folder & "\arial.ttf".
				' The second test uses "arial.ttf" exactly as stored, which covers values that
				' already hold a full path.
				sFile = sysinfo.GetPath("Fonts") & "\" & descriptor
				If Not hdclean.DoesFileExist(sFile) And Not hdclean.DoesFileExist(CStr(descriptor)) Then
					logfileIO.MCHELog(formctrl.UpdateStatus("--" & sysinfo.GetPath("Fonts") & "\" & descriptor & " doesn't exist, deleting registry value.", True))
					MCHEForm.DefInstance.ctDeletedFontEntries.Text = VB6.Format(CDbl(MCHEForm.DefInstance.ctDeletedFontEntries.Text) + 1, "###,##0")
					MCHEForm.DefInstance.ctDeletedFontEntries.Refresh()
					If UseNTFontsKey Then
						RegistryHelpers.DeleteRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Fonts\", CStr(valIndex))
					Else
						RegistryHelpers.DeleteRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\Fonts\", CStr(valIndex))
					End If
				End If


				formctrl.UpdProgBar(SoFar, numSubValues, "Scanning for Invalid Font Entries: ")
				formctrl.UpdMainProgBar("Registry", "FontEntries", SoFar, numSubValues)
			Next valIndex
		End If

		
ExitScan: 
		
	End Function
	
	''' <summary>
	''' Walks each Uninstall subkey and decides per key whether to delete it. rval starts True
	''' (delete), and the tests below can clear it or set it again in order, so later tests win.
	''' </summary>
	Public Function ScanUninstallers() As Boolean
		
		Dim descriptor As String
		Dim RegistryKeyList1 As Collection
		Dim numSubKeys As Integer
		Dim keyindex As Object
		Dim purgethis As String
		Dim WinRoot As Object
		
		' Clear invalid uninstall entries
		RegistryKeyList1 = RegistryHelpers.EnumRegistryKeys(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall")
		numSubKeys = RegistryKeyList1.Count
		' Read once for the $NtUninstall prefix comparison below. The comparison length is
		' computed from a fresh GetPath call.
		WinRoot = sysinfo.GetPath("WinRoot")
		If numSubKeys > 0 Then
			SoFar = 0
			logfileIO.MCHELog(formctrl.UpdateStatus("-" & "Scanning " & CStr(numSubKeys) & " registry keys for improperly removed programs", True))
			For	Each keyindex In RegistryKeyList1
				System.Windows.Forms.Application.DoEvents()
				SoFar = SoFar + 1
				If setctrl.Keepgoing = False Then
					GoTo ExitScan
				End If
				
				Dim rval As Boolean = False
				formctrl.UpdateStatus3(keyindex)
				descriptor = RegistryHelpers.GetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\" & keyindex, "UninstallString", Nothing)

				purgethis = ""
				rval = True
				
				Dim loopcounter As Short
 
				' This tries every prefix of UninstallString with ".exe" appended until one
				' exists. For "C:\App\setup.exe /u", the prefix "C:\App\setup" gives
				' "C:\App\setup.exe". If that file exists, the key is kept.
				For loopcounter = 1 To Len(descriptor)
					purgethis = Left(descriptor, loopcounter) & ".exe"
					If hdclean.DoesFileExist(purgethis) Then
						rval = False
						' Setting the counter to its limit makes Next end the loop after the first
						' match.
						loopcounter = Len(descriptor)
					End If
				Next loopcounter
				' An empty or missing UninstallString means the loop never ran, so the key is
				' kept.
				If Len(descriptor) = 0 Then
					rval = False
				End If
				' "\$NtUninstall" is 13 characters long, hence Len(WinRoot) + 13. A string
				' starting with WinRoot & "\$NtUninstall" marks the key for deletion even if an
				' .exe prefix was found.
				If (Left(descriptor, Len(sysinfo.GetPath("WinRoot")) + 13) = WinRoot & "\$NtUninstall") Then
					rval = True
				End If
				
				' Key names starting "KB" or "Q" whose characters 3 to 5 are numeric are always
				' deleted. For example, "KB123456" gives "123". Note that for a "Q" key this
				' checks the digits after the first one.
				If StrComp(Left(keyindex, 2), "KB") = 0 Or StrComp(Left(keyindex, 1), "Q") = 0 Then
					If IsNumeric(Mid(keyindex, 3, 3)) Then
						rval = True
					End If
				End If
				
				If rval Then
					RegistryHelpers.DeleteRegistryKeys(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\" & keyindex)
					MCHEForm.DefInstance.ctDeletedUninstalls.Text = VB6.Format(CDbl(MCHEForm.DefInstance.ctDeletedUninstalls.Text) + 1, "###,##0")
					MCHEForm.DefInstance.ctDeletedUninstalls.Refresh()
					' purgethis holds the last prefix tried, so the logged path is the whole
					' UninstallString with ".exe" appended unless a forced rule above applied.
					logfileIO.MCHELog(formctrl.UpdateStatus("--" & keyindex & " References an invalid uninstall file, " & purgethis & " removing", False))
				End If
				
				formctrl.UpdProgBar(SoFar, numSubKeys, "Scanning for Invalid Uninstall Entries: ")
				formctrl.UpdMainProgBar("Registry", "Uninstall", SoFar, numSubKeys)
			Next keyindex
		End If
		
		
		If CDbl(MCHEForm.DefInstance.ctDeletedUninstalls.Text) > 0 Then
			logfileIO.MCHELog(formctrl.UpdateStatus("--" & MCHEForm.DefInstance.ctDeletedUninstalls.Text & " invalid uninstall entries deleted.", True))
		Else
			logfileIO.MCHELog(formctrl.UpdateStatus("--" & "No invalid uninstall entries found.", True))
		End If
		
ExitScan: 
		
	End Function
	
	''' <summary>
	''' For each CLSID subkey that has an InprocServer32 subkey with a non-empty default value,
	''' deletes the whole CLSID key when that server file is missing. Keys without a server path are
	''' left alone.
	''' </summary>
	Public Function ScanCLSIDs() As Boolean
		
		Dim descriptor As String
		Dim RegistryKeyList1 As Collection
		Dim numSubKeys As Integer
		Dim keyindex As Object
		
		numSubKeys = 0
		
		' Clear invalid CLSID entries
		RegistryKeyList1 = RegistryHelpers.EnumRegistryKeys(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID")
		
		numSubKeys = RegistryKeyList1.Count
		If numSubKeys > 0 Then
			SoFar = 0
			logfileIO.MCHELog(formctrl.UpdateStatus("-" & "Scanning " & CStr(numSubKeys) & " registry keys for invalid ActiveX controls.", True))
			
			For	Each keyindex In RegistryKeyList1
				System.Windows.Forms.Application.DoEvents()
				SoFar = SoFar + 1
				If setctrl.Keepgoing = False Then
					GoTo ExitScan
				End If
				
				' Skips an entry literally named "CLSID" in the enumeration.
				If keyindex <> "CLSID" Then
					formctrl.UpdateStatus3(keyindex)
					If RegistryHelpers.CheckRegistryKey(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID\" & keyindex & "\InprocServer32") Then
						
						descriptor = RegistryHelpers.GetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID\" & keyindex & "\InprocServer32", "", Nothing)
						If descriptor <> vbNullString Then
							If hdclean.DoesFileExist(descriptor) = False Then
								logfileIO.MCHELog(formctrl.UpdateStatus("--" & descriptor & " doesn't exist, deleting " & vbCrLf & keyindex & " key", False))
								MCHEForm.DefInstance.ctDeletedActiveX.Text = VB6.Format(CDbl(MCHEForm.DefInstance.ctDeletedActiveX.Text) + 1, "###,##0")
								MCHEForm.DefInstance.ctDeletedActiveX.Refresh()
								RegistryHelpers.DeleteRegistryKeys(HKEY_LOCAL_MACHINE, "SOFTWARE\Classes\CLSID\" & keyindex)
							End If
						End If
					End If
				End If
				
				formctrl.UpdProgBar(SoFar, numSubKeys, "Scanning for Invalid ActiveX Entries: ")
				formctrl.UpdMainProgBar("Registry", "ActiveX", SoFar, numSubKeys)
			Next keyindex
		End If
		
		' The totals come from the ActiveX tally box.
		If CDbl(MCHEForm.DefInstance.ctDeletedActiveX.Text) > 0 Then
			logfileIO.MCHELog(formctrl.UpdateStatus("--" & "Found and fixed " & MCHEForm.DefInstance.ctDeletedActiveX.Text & " Invalid ActiveX entries.", True))
		Else
			logfileIO.MCHELog(formctrl.UpdateStatus("--" & "No invalid uninstall entries found.", True))
		End If
		
		
ExitScan: 
		
	End Function
	
	'================================================================================
	'functions for cleaning sensitive internet explorer information.
	'================================================================================
	
	Public Function ClearTypedURLS() As Boolean
		
		' Deletes every named value under the TypedURLs key. This loop does not call DoEvents or
		' check Keepgoing, so it runs to the end once started.
		Dim RegistryValueList1 As Collection
		Dim numVals As Integer
		Dim keyIndex As Object
		
		RegistryValueList1 = RegistryHelpers.EnumRegistryValues(HKEY_CURRENT_USER, "Software\Microsoft\Internet Explorer\TypedURLs")
		' One is subtracted from the count, so a key holding a single value skips the loop
		' entirely, and the logged and progress totals are one less than the entries walked.
		numVals = RegistryValueList1.Count - 1
		
		If numVals > 0 Then
			logfileIO.MCHELog(formctrl.UpdateStatus("-" & "Deleting " & CStr(numVals) & " URLs from your Internet Explorer URL history", True))
			SoFar = 0
			For	Each keyIndex In RegistryValueList1
				SoFar = SoFar + 1
				formctrl.UpdProgBar(SoFar, numVals, "Clearing URLS: ")
				' An empty name is the key's default value and is not deleted.
				If Not keyIndex = "" Then
					MCHEForm.DefInstance.ctClearTypedURLs.Text = VB6.Format(CDbl(MCHEForm.DefInstance.ctClearTypedURLs.Text) + 1, "###,##0")
					MCHEForm.DefInstance.ctClearTypedURLs.Refresh()
					RegistryHelpers.DeleteRegistryValue(HKEY_CURRENT_USER, "Software\Microsoft\Internet Explorer\TypedURLs", CStr(keyIndex))
				End If
			Next keyIndex
		End If
		
	End Function
	
	''' <summary>
	''' Clears RecentDocs in two phases. First it removes the key's own named values, then it
	''' removes the values in each of its subkeys. The second phase runs only if the first phase
	''' found more than one value.
	''' </summary>
	Public Function ClearRecent() As Boolean
		
		Dim RegistryValueList1, RegistryKeyList1 As Collection
		Dim numKeys, numVals As Integer
		Dim keyIndex As Object
		Dim subKey As Object
		
		RegistryValueList1 = RegistryHelpers.EnumRegistryValues(HKEY_CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Explorer\RecentDocs")
		numVals = RegistryValueList1.Count - 1 'assuming that the first value is always (Default).  Be careful in case this is ever not true
		
		If numVals > 0 Then
			logfileIO.MCHELog(formctrl.UpdateStatus("-" & "Deleting " & CStr(numVals) & " general recent document history records", True))
			SoFar = 0
			For	Each subKey In RegistryValueList1
				SoFar = SoFar + 1
				System.Windows.Forms.Application.DoEvents()
				If setctrl.Keepgoing = False Then
					GoTo ExitScan
				End If
				
				formctrl.UpdProgBar(SoFar, numVals, "Clearing Recent Files Lists Progress: ")
				If Not subKey = "" Then
					' The ViewStream value is kept. Every other named value at this level is
					' deleted and counted.
					If Not subKey = "ViewStream" Then
						MCHEForm.DefInstance.ctClearRecent.Text = VB6.Format(CDbl(MCHEForm.DefInstance.ctClearRecent.Text) + 1, "###,##0")
						MCHEForm.DefInstance.ctClearRecent.Refresh()
						RegistryHelpers.DeleteRegistryValue(HKEY_CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Explorer\RecentDocs", CStr(subKey))
					End If
				End If
			Next subKey
			
			System.Windows.Forms.Application.DoEvents()
			
			' Subkeys are listed after the first phase. Their values are counted and deleted, but
			' the subkeys themselves remain.
			RegistryKeyList1 = RegistryHelpers.EnumRegistryKeys(HKEY_CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Explorer\RecentDocs")
			numKeys = RegistryKeyList1.Count
			If numKeys > 0 Then
				For	Each keyIndex In RegistryKeyList1
					' SoFar keeps counting past numVals here, but this phase makes no progress bar
					' call.
					SoFar = SoFar + 1
					System.Windows.Forms.Application.DoEvents()
					If setctrl.Keepgoing = False Then
						GoTo ExitScan
					End If
					RegistryValueList1 = RegistryHelpers.EnumRegistryValues(HKEY_CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Explorer\RecentDocs\" & keyIndex)
					numVals = RegistryValueList1.Count
					If numVals > 0 Then
						logfileIO.MCHELog(formctrl.UpdateStatus("--" & "Deleting " & CStr(numVals) & " " & keyIndex & " recent document history records", True))
						For	Each subKey In RegistryValueList1
							If Not subKey = "" Then
								MCHEForm.DefInstance.ctClearRecent.Text = VB6.Format(CDbl(MCHEForm.DefInstance.ctClearRecent.Text) + 1, "###,##0")
								MCHEForm.DefInstance.ctClearRecent.Refresh()
								RegistryHelpers.DeleteRegistryValue(HKEY_CURRENT_USER, "Software\Microsoft\Windows\CurrentVersion\Explorer\RecentDocs\" & keyIndex, CStr(subKey))
							End If
						Next subKey
					End If
				Next keyIndex
			End If
		End If
		
ExitScan: 
	End Function
	
	''' <summary>
	''' Runs the selected cleanups in a fixed order: App Paths, Fonts, Uninstall, Recent documents,
	''' then typed URLs.
	''' </summary>
	Public Function ScanRegistry() As Boolean
		
		' The begin and complete messages are logged if any of these seven boxes is checked,
		' including chkCLSIDs and chkFontFiles. Only the five calls below run scans.
		If MCHEForm.DefInstance.chkScanRegAppPaths.CheckState = CheckState.Checked Or MCHEForm.DefInstance.chkScanRegFonts.CheckState = CheckState.Checked Or MCHEForm.DefInstance.chkScanRegUninstall.CheckState = CheckState.Checked Or MCHEForm.DefInstance.chkCLSIDs.CheckState = CheckState.Checked Or MCHEForm.DefInstance.chkClearRecent.CheckState = CheckState.Checked Or MCHEForm.DefInstance.chkClearTypedURLs.CheckState = CheckState.Checked Or MCHEForm.DefInstance.chkFontFiles.CheckState = CheckState.Checked Then
			logfileIO.MCHELog(formctrl.UpdateStatus("Beginning Registry Clean-up", True))
			If MCHEForm.DefInstance.chkScanRegAppPaths.CheckState = CheckState.Checked Then ScanAppPaths()
			If MCHEForm.DefInstance.chkScanRegFonts.CheckState = CheckState.Checked Then ScanFontRegKeys()
			If MCHEForm.DefInstance.chkScanRegUninstall.CheckState = CheckState.Checked Then ScanUninstallers()
			If MCHEForm.DefInstance.chkClearRecent.CheckState = CheckState.Checked Then ClearRecent()
			If MCHEForm.DefInstance.chkClearTypedURLs.CheckState = CheckState.Checked Then ClearTypedURLS()
			logfileIO.MCHELog(formctrl.UpdateStatus("Registry Clean-up Complete", True))
		End If
		
	End Function
End Module
