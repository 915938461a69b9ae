' Deletes files and folders for the cleanup tasks checked on the main form and reports counts and
' freed space back into that form's text boxes. ScanHardDrive runs the tasks in a fixed order:
' browser cache, cookies, history, patch uninstall leftovers, recycle bin folders, then TEMP/TMP
' folders on every local disk. Each task walks directories and hands files to DeleteFile and
' folders to DeleteFolder. DeleteFile alone applies IsFileExcluded, adds to the shared HDCleaned
' total and calls UpdateHDInfo, which expects the size boxes filled by GetHDInfo to already hold
' numbers. GetPathVars must fill Paths before DoesFileExist can search it.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports System.Runtime.InteropServices
Imports System.Math
Imports System.IO
Module hdclean

	Const RegSection As String = "SOFTWARE\Evvovan Innovations\MCHE\2005"
	
	Dim total_size As Double
	
	''' <summary>
	''' Search directories for DoesFileExist, each upper-cased and ending in a backslash so a bare
	''' file name can be appended directly.
	''' </summary>
	Public Paths() As String
	''' <summary>
	''' Running total of bytes freed, added to only by DeleteFile; UpdateHDInfo shows it in
	''' megabytes.
	''' </summary>
	Public HDCleaned As Double
	
	Const WINDOWS95 As Short = 1
	Const WINDOWS98 As Short = 2
	Const WINDOWS98SE As Short = 3
	Const WINDOWSME As Short = 4
	Const WINDOWS2K As Short = 5
	Const WINDOWSXP As Short = 6
	
	''' <summary>
	''' Win32 predefined registry root handles, in the form RegistryHelpers.GetRegistryValue takes.
	''' </summary>
	Const HKEY_CLASSES_ROOT As Integer = &H80000000
	Const HKEY_CURRENT_USER As Integer = &H80000001
	Const HKEY_LOCAL_MACHINE As Integer = &H80000002
	Const HKEY_USERS As Integer = &H80000003
	Const HKEY_PERFORMANCE_DATA As Integer = &H80000004
	Const HKEY_CURRENT_CONFIG As Integer = &H80000005
	Const HKEY_DYN_DATA As Integer = &H80000006
	
	''' <summary>
	''' Returns True only when the file is confirmed gone; an excluded file is skipped without
	''' logging and the result stays False. For example, deleting a 2,097,152-byte file adds
	''' 2,097,152 to HDCleaned, one to the files-deleted box, and 2.00 MB to the free-space figure
	''' through UpdateHDInfo.
	''' </summary>
	Public Function DeleteFile(ByVal FileName As String) As Boolean
		Dim fiTarget As New FileInfo(FileName)
		Dim Space As Double
		
		Try
			If Not IsFileExcluded(FileName) Then
				' The size is read before the delete because the file can no longer be measured
				' afterwards.
				Space = fiTarget.Length
				File.Delete(FileName)
				' File.Delete raises no error for a file that is already missing, so success is
				' confirmed by checking that the file no longer exists.
				If Not File.Exists(FileName) Then
					HDCleaned = HDCleaned + Space
					' The counter exists only as formatted text, so each increment parses it back,
					' adds one and reformats it, e.g. "1,234" becomes "1,235".
					MCHEForm.DefInstance.txtFilesDeleted.Text = VB6.Format(CDbl(MCHEForm.DefInstance.txtFilesDeleted.Text) + 1, "###,##0")
					MCHEForm.DefInstance.txtFilesDeleted.Refresh()
					Call UpdateHDInfo(Space)
					Call MCHELog("Deleted File: " & FileName)
					DeleteFile = True
				Else
					Call MCHELog("Failed to Delete File: " & FileName)
					DeleteFile = False
				End If
			End If
		Catch ex As Exception
			' The separator and the path are logged before the exception message so the log shows
			' which file raised it.
			Call MCHELog("------------------------------------------------------------------")
			Call MCHELog("   When trying to delete file: " & FileName)
			Call ShowException(ex.Message, "DeleteFile")
			DeleteFile = False
		End Try
	End Function
	
	''' <summary>
	''' Removes the folder together with anything still inside it. Folders count toward the same
	''' files-deleted box as files, but nothing is added to HDCleaned and no exclusion check is made
	''' for their contents.
	''' </summary>
	Public Function DeleteFolder(ByVal FolderName As Object) As Boolean
		Try
			Directory.Delete(FolderName, True)
			If Not Directory.Exists(FolderName) Then
				MCHEForm.DefInstance.txtFilesDeleted.Text = VB6.Format(CDbl(MCHEForm.DefInstance.txtFilesDeleted.Text) + 1, "###,##0")
				MCHEForm.DefInstance.txtFilesDeleted.Refresh()
				Call MCHELog("Deleted Folder: " & FolderName)
				DeleteFolder = True
			Else
				Call MCHELog("Failed to Delete Folder: " & FolderName)
				DeleteFolder = False
			End If
		Catch ex As Exception
			Call MCHELog("------------------------------------------------------------------")
			Call MCHELog("   When trying to delete folder: " & FolderName)
			Call ShowException(ex.Message, "DeleteFolder")
			DeleteFolder = False
		End Try
	End Function
	
	''' <summary>
	''' Returns the number of files plus subfolders deleted, working depth-first: files in this
	''' folder, then each subfolder is emptied recursively and removed. A folder holding 2 files and
	''' one subfolder with 3 files returns 2 + 3 + 1 = 6 when all deletions succeed. If an exception
	''' occurs, the walk stops, but the count gathered so far is still returned.
	''' </summary>
	Public Function ClearFolder(ByVal thisFolder As String) As Long
		Dim actFolder As String
		Dim actFile As String
		
		Try
			Directory.SetCurrentDirectory(thisFolder)
			For Each actFile In Directory.GetFiles(thisFolder)
				' Pumping messages keeps the form responsive and lets a stop request clear
				' Keepgoing during the walk.
				Application.DoEvents()
				MCHEForm.DefInstance.Refresh()
				If setctrl.Keepgoing Then
					If DeleteFile(actFile) = True Then
						ClearFolder = ClearFolder + 1
					End If
				End If
			Next actFile
			
			For Each actFolder In Directory.GetDirectories(thisFolder)
				' The first ClearFolder is a recursive call on the subfolder; the second is this
				' call's running return value.
				ClearFolder = ClearFolder(actFolder) + ClearFolder
				' Back out of actFolder, where the call above left the working directory, so it can be deleted.
				Directory.SetCurrentDirectory(thisFolder)
				If DeleteFolder(actFolder) = True Then
					ClearFolder = ClearFolder + 1
				End If
			Next actFolder
		Catch ex As Exception
			Call ShowException(ex.Message, "ClearFolder")
		End Try
	End Function
	
	' Task "Delete Temp Files in the Internet Explorer Cache Folder"
	
	Public Function ClearCacheFolder(ByVal thisFolder As String)
		' Only the subfolders of CONTENT.IE5 are cleared. Progress runs from 0 to 100 and is split
		' evenly across those subfolders and then across the files within each. For example, with
		' 4 subfolders each one is worth 25; a subfolder holding 5 files advances 5 per file, and
		' an empty one advances by 25 at once.
		Dim myFolder As DirectoryInfo
		Dim actFolder As String
		Dim actFile As String
		Dim FileCount As Short
		Dim FolderCount As Short
		Dim ProgressPerFile As Double
		Dim FactoredItemProgress As Double
		Dim CurFile As Double
		
		Try
			' Files lying directly in CONTENT.IE5 are left alone; only its subfolders are walked
			' below.
			thisFolder = thisFolder & "\CONTENT.IE5"
			Directory.SetCurrentDirectory(thisFolder)
			CurFile = 0
			ProgressPerFile = 0
			Call UpdProgBar(0, 100, "Clearing Browser Cache Folder: ")
			UpdMainProgBar("HDClean", "TempINet", 0, 100)
			For Each actFolder In Directory.GetDirectories(thisFolder)
				FolderCount = FolderCount + 1
			Next 
			FactoredItemProgress = 100 / FolderCount
			For Each actFolder In Directory.GetDirectories(thisFolder)
				myFolder = New DirectoryInfo(actFolder)
				' UBound of an empty array is -1, so this gives 0 for an empty folder.
				FileCount = UBound(myFolder.GetFiles) + 1
				If FileCount <> 0 Then
					ProgressPerFile = FactoredItemProgress / FileCount
					For Each actFile In Directory.GetFiles(actFolder)
						Application.DoEvents()
						' A stop request leaves the current subfolder and all later ones in place.
						If Not setctrl.Keepgoing Then Exit Function
						CurFile = CurFile + ProgressPerFile
						Call UpdateStatus3("Deleting: " & actFile)
						If DeleteFile(actFile) = True Then
							MCHEForm.DefInstance.txtTempINet.Text = VB6.Format(CDbl(MCHEForm.DefInstance.txtTempINet.Text) + 1, "###,##0")
							MCHEForm.DefInstance.txtTempINet.Refresh()
						End If
						Call UpdProgBar(CurFile, 100, "Clearing Browser Cache Folder: ")
						UpdMainProgBar("HDClean", "TempINet", CurFile, 100)
					Next 
				Else
					CurFile = CurFile + FactoredItemProgress
					Call UpdProgBar(CurFile, 100, "Clearing Browser Cache Folder: ")
					UpdMainProgBar("HDClean", "TempINet", CurFile, 100)
				End If
				If DeleteFolder(actFolder) Then
					' txtTempINet counts deleted folders as well as deleted files.
					MCHEForm.DefInstance.txtTempINet.Text = VB6.Format(CDbl(MCHEForm.DefInstance.txtTempINet.Text) + 1, "###,##0")
					MCHEForm.DefInstance.txtTempINet.Refresh()
				End If
			Next actFolder
		Catch ex As Exception
			Call ShowException(ex.Message, "ClearCacheFolder")
		End Try
	End Function
	
	' Task "Delete *.TXT Cookies Files"
	
	Public Function ClearCookiesFolder(ByVal thisFolder As String)
		' Deletes only the files directly in the given folder, not subfolders. Progress is the
		' file's position out of the total, so the 3rd of 12 files shows 3 of 12.
		Dim actFile As String
		Dim FileCount As Short
		Dim CurFile As Double
		Try
			FileCount = UBound(Directory.GetFiles(thisFolder)) + 1
			CurFile = 0
			For Each actFile In Directory.GetFiles(thisFolder)
				
				CurFile = CurFile + 1
				Application.DoEvents()
				If setctrl.Keepgoing Then
					' Excluded files are filtered here so no status line is shown for them.
					If Not IsFileExcluded(actFile) Then
						Call UpdateStatus3("Deleting " & actFile)
						If DeleteFile(actFile) = True Then
							MCHEForm.DefInstance.txtDelCookies.Text = VB6.Format(CDbl(MCHEForm.DefInstance.txtDelCookies.Text) + 1, "###,##0")
							MCHEForm.DefInstance.txtDelCookies.Refresh()
						End If
					End If
				End If
				Call UpdProgBar(CurFile, FileCount, "Clearing Cookies Folder: ")
				UpdMainProgBar("HDClean", "Cookies", CurFile, FileCount)
			Next actFile
		Catch ex As Exception
			Call ShowException(ex.Message, "ClearCookiesFolder")
		End Try
	End Function

	''' <summary>
	''' Deletes the top-level files one by one with progress as position out of the total, then
	''' removes each subfolder whole through DeleteFolder. Files inside those subfolders get no
	''' exclusion check and add nothing to HDCleaned. The history counter counts both files and
	''' folders and is written without thousands separators.
	''' </summary>
	Public Function ClearHistoryFolder(ByVal thisFolder As String)
		Dim actFile As String
		Dim FileCount As Short
		Dim CurFile As Double
		Dim actFolder As String
		
		Try
			Directory.SetCurrentDirectory(thisFolder)
			For Each actFile In Directory.GetFiles(thisFolder)
				FileCount = FileCount + 1
			Next 
			CurFile = 0
			For Each actFile In Directory.GetFiles(thisFolder)
				CurFile = CurFile + 1
				Application.DoEvents()
				If Not IsFileExcluded(actFile) Then
					If DeleteFile(actFile) = True Then
						MCHEForm.DefInstance.ctClearInetHistory.Text = CStr(CDbl(MCHEForm.DefInstance.ctClearInetHistory.Text) + 1)
						MCHEForm.DefInstance.ctClearInetHistory.Refresh()
					End If
				End If
				Call UpdProgBar(CurFile, FileCount, "Clearing Browser History: ")
				UpdMainProgBar("HDClean", "BrowserHistory", CurFile, FileCount)
			Next actFile
			
			For Each actFolder In Directory.GetDirectories(thisFolder)
				If DeleteFolder(actFolder) = True Then
					MCHEForm.DefInstance.ctClearInetHistory.Text = CStr(CDbl(MCHEForm.DefInstance.ctClearInetHistory.Text) + 1)
					MCHEForm.DefInstance.ctClearInetHistory.Refresh()
				End If
			Next actFolder
		Catch ex As Exception
			Call ShowException(ex.Message, "ClearHistoryFolder")
		End Try
	End Function
	
	Public Function ScanHardDrive()
		Dim strDrive As String
		Dim strDrives() As String
		Dim objDisk As System.Management.ManagementObject
		Dim drvtype As String
		
		Try
			Call MCHELog(UpdateStatus("Beginning Hard Drive Cleanup", True))
			
			' Each task runs only when its box is checked and no stop has been requested; the log
			' line afterwards reports the task's counter box as it then stands.
			If setctrl.Keepgoing And MCHEForm.DefInstance.chkTempINet.CheckState = CheckState.Checked Then
				Call UpdateStatus2("Clearing Temporary Internet Files Folder")
				Call MCHELog(UpdateStatus("-Clearing Temporary Internet Files Folder", True))
				Call ClearCacheFolder(GetPath("Cache"))
				Call MCHELog(UpdateStatus("--Deleted " & MCHEForm.DefInstance.txtTempINet.Text & " Temporary Internet Files.", True))
			End If
			Call System.Windows.Forms.Application.DoEvents()
			
			If setctrl.Keepgoing And MCHEForm.DefInstance.chkDelCookies.CheckState = CheckState.Checked Then
				Call UpdateStatus2("Clearing Web Page Cookies")
				Call MCHELog(UpdateStatus("-Clearing Web Page Cookies", True))
				Call ClearCookiesFolder(GetPath("CookiePath"))
				Call MCHELog(UpdateStatus("--Deleted " & MCHEForm.DefInstance.txtDelCookies.Text & " Web Page Cookies.", True))
			End If
			Call System.Windows.Forms.Application.DoEvents()
			
			If setctrl.Keepgoing And MCHEForm.DefInstance.chkClearINetHistory.CheckState = CheckState.Checked Then
				Call UpdateStatus2("Clearing Internet Browser History")
				Call UpdateStatus3("")
				Call MCHELog(UpdateStatus("-Clearing Internet Browser History", True))
				Call ClearHistoryFolder(GetPath("History"))
				Call MCHELog(UpdateStatus("--Deleted " & MCHEForm.DefInstance.ctClearInetHistory.Text & " History Records", True))
			End If
			Call System.Windows.Forms.Application.DoEvents()
			
			If setctrl.Keepgoing And MCHEForm.DefInstance.chkClnUninstall.CheckState = CheckState.Checked Then
				Call UpdateStatus2("Clearing Patch Uninstall files and folders.")
				Call MCHELog(UpdateStatus("-Clearing Patch Uninstall files and folders.", True))
				Call ClearPatchUninstalls()
				Call MCHELog(UpdateStatus("--Deleted " & MCHEForm.DefInstance.txtClnUninstall.Text & " Patch uninstall files and folders", True))
			End If
			Call System.Windows.Forms.Application.DoEvents()
			
			If setctrl.Keepgoing And MCHEForm.DefInstance.chkEmptyRecycleBin.CheckState = CheckState.Checked Then
				Call UpdateStatus2("Emptying Recycle Bin.")
				Call UpdateStatus3("")
				Call MCHELog(UpdateStatus("-Emptying Recycle Bin.", True))
				' The recycle bin folders are looked for on drive C only, under three possible
				' names; each ClearFolder count is added to the box.
				If Directory.Exists("C:\RECYCLER") Then
					MCHEForm.DefInstance.ctEmptyRecycleBin.Text = CStr(CDbl(MCHEForm.DefInstance.ctEmptyRecycleBin.Text) + ClearFolder("C:\RECYCLER"))
				End If
				If Directory.Exists("C:\RECYCLED") Then
					MCHEForm.DefInstance.ctEmptyRecycleBin.Text = CStr(CDbl(MCHEForm.DefInstance.ctEmptyRecycleBin.Text) + ClearFolder("C:\RECYCLED"))
				End If
				If Directory.Exists("C:\RECYCLE") Then
					MCHEForm.DefInstance.ctEmptyRecycleBin.Text = CStr(CDbl(MCHEForm.DefInstance.ctEmptyRecycleBin.Text) + ClearFolder("C:\RECYCLE"))
				End If
			End If
			Call System.Windows.Forms.Application.DoEvents()
			
			' This pass checks only its box; checkfolder itself stops when Keepgoing is cleared.
			If MCHEForm.DefInstance.chkClnTemp.CheckState = CheckState.Checked Then
				total_size = 0
				Call UpdateStatus2("Clearing Temp Folders")
				MCHEForm.DefInstance.barProgress.Value = 0
				MCHEForm.DefInstance.imgPleaseWait.Visible = True
				
				strDrives = Directory.GetLogicalDrives()
				
				' Only scan hard drives.
				For Each strDrive In strDrives
					' GetLogicalDrives returns "C:\" while a Win32_LogicalDisk DeviceID is "C:",
					' so the backslash is removed for the WMI lookup and added back for the walk.
					strDrive = Replace(strDrive, "\", "")
					objDisk = New System.Management.ManagementObject("win32_logicaldisk.deviceid=""" & strDrive & """")
					objDisk.Get()
					drvtype = objDisk("DriveType").ToString()
					' In Win32_LogicalDisk, DriveType 3 is a local disk, so removable, network and
					' optical drives are skipped.
					If drvtype = "3" Then
						Call checkfolder(strDrive & "\")
					End If
				Next strDrive
				
				MCHEForm.DefInstance.imgPleaseWait.Visible = False
			End If
			
			Call MCHELog(UpdateStatus("Hard Drive Clean-up completed the selected options!", True))
		Catch ex As Exception
			Call ShowException(ex.Message, "ScanHardDrive")
		End Try
	End Function
	
	''' <summary>
	''' Recursively walks every folder under strPath. Any folder named TEMP or TMP, in any case, is
	''' emptied with ClearFolder but kept, then still descended into. System Volume Information is
	''' not entered. A stop request exits each level as it is reached, which unwinds the whole walk.
	''' An error in one folder ends only that level, and the parent moves on to its next sibling.
	''' </summary>
	Public Function checkfolder(ByRef strPath As String)
		Dim strFolder As String
		Dim FolderSize As Long
		
		Const HDMaxLength As Short = 63
		
		Try
			For Each strFolder In Directory.GetDirectories(strPath)
				Application.DoEvents()
				If setctrl.Keepgoing Then
					Dim myFolder As New DirectoryInfo(strFolder)
					' Long paths are shortened for the status line to the first 10 characters,
					' "...", and the last 50, so any path of 63 or more characters is shown as
					' exactly 63.
					If strFolder.Length < HDMaxLength Then
						Call UpdateStatus3(strFolder)
					Else
						Call UpdateStatus3(strFolder.Substring(0, 10) & "..." & strFolder.Substring(strFolder.Length - 50))
					End If
					If UCase(myFolder.Name) = "TEMP" Or UCase(myFolder.Name) = "TMP" Then
						If MCHEForm.DefInstance.chkClnTemp.CheckState = CheckState.Checked Then
							' ClearFolder returns an item count, not a size, so txtClnTemp
							' accumulates deleted files and folders.
							FolderSize = ClearFolder(strFolder)
							MCHEForm.DefInstance.txtClnTemp.Text = VB6.Format(CDbl(MCHEForm.DefInstance.txtClnTemp.Text) + FolderSize, "###,##0")
						End If
					End If
					If UCase(myFolder.Name) <> "SYSTEM VOLUME INFORMATION" Then
						checkfolder(strFolder)
					End If
				Else
					Exit Function
				End If
			Next strFolder
			strFolder = Nothing
		Catch ex As Exception
			Call ShowException(ex.Message, "checkfolder")
		End Try
	End Function
	
	''' <summary>
	''' Returns False only when a path is not found as a file, as a folder, or as a name appended to
	''' any Paths entry. It returns True for Nothing, for an empty path and on any exception.
	''' Because FilePath is ByRef, the caller's variable is left upper-cased, unquoted and with
	''' variables expanded. Paths must be filled by GetPathVars first; otherwise UBound throws and
	''' the catch answers True.
	''' </summary>
	Public Function DoesFileExist(ByRef FilePath As String) As Boolean
		Dim i As Short
		
		Try
			If FilePath Is Nothing Then
				DoesFileExist = True
			Else
				' Surrounding double quotes are removed, and upper-casing first lets the variable
				' names below match however they were written.
				FilePath = FilePath.ToUpper.Trim(ControlChars.Quote)
				FilePath = FilePath.Replace("%SYSTEMROOT%", GetPath("WinRoot"))
				FilePath = FilePath.Replace("%PROGRAMFILES%", GetPath("ProgFilesPath"))
				FilePath = FilePath.Replace("%COMMONPROGRAMFILES%", GetPath("CommonFilesPath"))
				If File.Exists(FilePath) Then
					DoesFileExist = True
				ElseIf Directory.Exists(FilePath) Then
					DoesFileExist = True
				ElseIf FilePath = "" Then
					DoesFileExist = True
				Else
					For i = 0 To UBound(Paths)
						' A bare name such as "FOO.DLL" is tried as each entry plus the name, e.g.
						' "C:\WINDOWS\FOO.DLL".
						If File.Exists(Paths(i) & FilePath) Then
							DoesFileExist = True
							Exit Function
						End If
					Next 
					DoesFileExist = False
				End If
			End If
		Catch ex As Exception
			Call ShowException(ex.Message, "DoesFileExist")
			MCHELog(FilePath)
			DoesFileExist = True
		End Try
	End Function
	
	''' <summary>
	''' Builds Paths from the system-wide PATH in the registry followed by a fixed list of fallback
	''' directories. Double separators are collapsed and a trailing one is dropped before splitting.
	''' For example, "C:\A;;C:\B;" becomes "C:\A;C:\B", which yields the entries "C:\A\" and
	''' "C:\B\".
	''' </summary>
	Public Function GetPathVars()
		Dim PathVar As String
		Dim i As Short
		Try
			PathVar = RegistryHelpers.GetRegistryValue(HKEY_LOCAL_MACHINE, "SYSTEM\CurrentControlSet\Control\Session Manager\Environment", "Path", Nothing) & ";C:\Program Files;C:\;C:\WINDOWS\SYSTEM;C:\WINDOWS\SYSTEM32\;C:\WINDOWS;C:\Win98;C:\WinNT;C:\WinXP;;C:\Win2K;"
			PathVar = PathVar.Replace(";;", ";").TrimEnd(CChar(";"))
			Paths = PathVar.Split(CChar(";"))
			For i = 0 To UBound(Paths)
				' Upper-cased as DoesFileExist does, so "%SystemRoot%" as Windows stores it matches too.
				Paths(i) = Paths(i).ToUpper
				Paths(i) = Paths(i).Replace("%SYSTEMROOT%", GetPath("WinRoot"))
				Paths(i) = Paths(i).Replace("%PROGRAMFILES%", GetPath("ProgFilesPath"))
				Paths(i) = Paths(i).Replace("%COMMONPROGRAMFILES%", GetPath("CommonFilesPath"))
				' A trailing backslash lets DoesFileExist join an entry and a file name by simple
				' concatenation.
				If Not Paths(i).EndsWith("\") Then
					Paths(i) &= "\"
				End If
			Next 
		Catch ex As Exception
			Call ShowException(ex.Message, "GetPathVars")
		End Try
	End Function
	
	
	''' <summary>
	''' Works in the Windows folder, which also becomes the current directory. It deletes ".log"
	''' files whose names start with "KB" or "Q" and whose 3rd to 5th characters are numeric.
	''' "KB123456.log" matches, and so does "Q123456.log", through its characters "234". The
	''' extension test is case-sensitive, so ".LOG" is not matched. Folders whose names begin with
	''' $NTUNINSTALL, $XPSP1 or $HF_MIG$ are emptied with ClearPatchFolder and then removed.
	''' </summary>
	Public Function ClearPatchUninstalls()
		Dim myFile As FileInfo
		Dim actFolder As String
		Dim myFolder As DirectoryInfo
		Dim actFile As String
		Try
			Directory.SetCurrentDirectory(GetPath("WinRoot"))
			For Each actFile In Directory.GetFiles(Directory.GetCurrentDirectory)
				myFile = New FileInfo(actFile)
				If Right(myFile.Extension, 4) = ".log" AndAlso (Left(myFile.Name, 2) = "KB" Or Left(myFile.Name, 1) = "Q") AndAlso IsNumeric(Mid(myFile.Name, 3, 3)) Then
					If DeleteFile(actFile) Then
						MCHEForm.DefInstance.txtClnUninstall.Text = VB6.Format(CDbl(MCHEForm.DefInstance.txtClnUninstall.Text) + 1, "#,##0")
					End If
				End If
			Next actFile
			
			For Each actFolder In Directory.GetDirectories(Directory.GetCurrentDirectory)
				myFolder = New DirectoryInfo(actFolder)
				If Left(UCase(myFolder.Name), 12) = "$NTUNINSTALL" Or Left(UCase(myFolder.Name), 6) = "$XPSP1" Or Left(UCase(myFolder.Name), 8) = "$HF_MIG$" Then
					Call UpdateStatus3("Deleting patch uninstall folder " & myFolder.Name)
					Call ClearPatchFolder(myFolder.FullName)
					If DeleteFolder(actFolder) Then
						MCHEForm.DefInstance.txtClnUninstall.Text = VB6.Format(CDbl(MCHEForm.DefInstance.txtClnUninstall.Text) + 1, "#,##0")
					End If
				End If
			Next actFolder
		Catch ex As Exception
			Call ShowException(ex.Message, "ClearPatchUninstalls")
		End Try
	End Function
	
	''' <summary>
	''' Depth-first like ClearFolder, but it ignores Keepgoing, returns no count, and adds each
	''' deleted file and folder straight to txtClnUninstall.
	''' </summary>
	Public Function ClearPatchFolder(ByVal thisFolder As String)
		Dim actFolder As String
		Dim actFile As String
		
		Try
			For Each actFile In Directory.GetFiles(thisFolder)
				If DeleteFile(actFile) Then
					MCHEForm.DefInstance.txtClnUninstall.Text = VB6.Format(CDbl(MCHEForm.DefInstance.txtClnUninstall.Text) + 1, "#,##0")
				End If
			Next 
			For Each actFolder In Directory.GetDirectories(thisFolder)
				ClearPatchFolder(actFolder)
				If DeleteFolder(actFolder) Then
					MCHEForm.DefInstance.txtClnUninstall.Text = VB6.Format(CDbl(MCHEForm.DefInstance.txtClnUninstall.Text) + 1, "#,##0")
				End If
			Next 
		Catch ex As Exception
			Call ShowException(ex.Message, "ClearPatchFolder")
		End Try
	End Function
	
	''' <summary>
	''' Change is in bytes and is converted to megabytes: free rises, used falls, and percent free
	''' is recomputed from the new free figure. For example, 1,048,576 bytes is 1.00 MB, so a free
	''' figure of 10,000.00 becomes 10,001.00, and against a total of 40,000.00 the percentage
	''' becomes 25.0025.
	''' </summary>
	Public Function UpdateHDInfo(ByVal Change As Double) As Object
		Try
			Change = ((Change / 1024) / 1024)
			MCHEForm.DefInstance.SysInfoHDFree.Text = VB6.Format(Convert.ToDouble(MCHEForm.DefInstance.SysInfoHDFree.Text) + Change, "#,##0.00")
			MCHEForm.DefInstance.SysInfoHDUsed.Text = VB6.Format(Convert.ToDouble(MCHEForm.DefInstance.SysInfoHDUsed.Text) - Change, "#,##0.00")
			MCHEForm.DefInstance.SysInfoHDPF.Text = VB6.Format(Convert.ToDouble(MCHEForm.DefInstance.SysInfoHDFree.Text) / Convert.ToDouble(MCHEForm.DefInstance.SysInfoHD.Text) * 100, "##0.0000")
			
			MCHEForm.DefInstance.SysInfoHDFree.Refresh()
			MCHEForm.DefInstance.SysInfoHDPF.Refresh()
			MCHEForm.DefInstance.SysInfoHDUsed.Refresh()
			
			' Clamped so the cleaned-space display never shows a negative amount.
			If HDCleaned < 0 Then
				HDCleaned = 0
			End If
			MCHEForm.DefInstance.HDSpaceCleaned.Text = VB6.Format((HDCleaned / 1024) / 1024, "###,###,##0.00")
			
			MCHEForm.DefInstance.HDSpaceCleaned.Refresh()
		Catch ex As Exception
			Call ShowException(ex.Message, "UpdateHDInfo")
		End Try
	End Function
	
	''' <summary>
	''' Sums Size and FreeSpace over local disks only and writes the totals in megabytes. For
	''' example, 85,899,345,920 bytes total and 21,474,836,480 free show as 81,920.00 total,
	''' 20,480.00 free, 61,440.00 used and 25.0000 percent free. These boxes are the baseline that
	''' UpdateHDInfo later adjusts.
	''' </summary>
	Public Function GetHDInfo() As Boolean
		Dim strDrive As String
		Dim strDrives() As String
		Dim objDisk As System.Management.ManagementObject
		Dim drvtype As String
		Dim FreeSpace As Double
		Dim TotalSpace As Double
		
		Try
			FreeSpace = 0
			TotalSpace = 0
			
			strDrives = Directory.GetLogicalDrives()
			
			' Only scan hard drives.
			For Each strDrive In strDrives
				strDrive = Replace(strDrive, "\", "")
				objDisk = New System.Management.ManagementObject("win32_logicaldisk.deviceid=""" & strDrive & """")
				objDisk.Get()
				drvtype = objDisk("DriveType").ToString()
				If CDbl(drvtype) = 3 Then
					TotalSpace = TotalSpace + Convert.ToDouble(objDisk("Size"))
					FreeSpace = FreeSpace + Convert.ToDouble(objDisk("FreeSpace"))
				End If
			Next strDrive
			
			MCHEForm.DefInstance.SysInfoHD.Text = VB6.Format((TotalSpace / 1024) / 1024, "###,###,##0.00")
			MCHEForm.DefInstance.SysInfoHDFree.Text = VB6.Format((FreeSpace / 1024) / 1024, "###,###,##0.00")
			MCHEForm.DefInstance.SysInfoHDPF.Text = VB6.Format(FreeSpace / TotalSpace * 100, "##0.0000")
			MCHEForm.DefInstance.SysInfoHDUsed.Text = VB6.Format(((TotalSpace - FreeSpace) / 1024) / 1024, "###,###,##0.00")
			
			MCHEForm.DefInstance.SysInfoHD.Refresh()
			MCHEForm.DefInstance.SysInfoHDFree.Refresh()
			MCHEForm.DefInstance.SysInfoHDPF.Refresh()
			MCHEForm.DefInstance.SysInfoHDUsed.Refresh()
		Catch ex As Exception
			Call ShowException(ex.Message, "UpdateHDInfo")
		End Try
	End Function
	
	''' <summary>
	''' Protects four fixed file names, compared without regard to case. It also protects paths
	''' ending in "TMP" whose names begin with upper-case "VB" or "VS" (so "VB5A.tmp" is kept but
	''' "vb5a.tmp" is not), and names beginning with "INFO" that have no extension. An error leaves
	''' the result False, so the file is not protected.
	''' </summary>
	Public Function IsFileExcluded(ByVal FileName As String) As Boolean
		Try
			IsFileExcluded = False
			
			Dim myFile As New FileInfo(FileName)
			Select Case UCase(myFile.Name)
				Case "OPA11.BAK"
					IsFileExcluded = True
					Exit Function
				Case "NTMSDATA.BAK"
					IsFileExcluded = True
					Exit Function
				Case "DESKTOP.INI"
					IsFileExcluded = True
					Exit Function
				Case "HPQGENDS.TMP"
					IsFileExcluded = True
					Exit Function
			End Select
			
			If UCase(Right(FileName, 3)) = "TMP" Then
				Select Case Left(myFile.Name, 2)
					Case "VB"
						IsFileExcluded = True
						Exit Function
					Case "VS"
						IsFileExcluded = True
						Exit Function
				End Select
			End If
			
			If UCase(Left(myFile.Name, 4)) = "INFO" And myFile.Extension = "" Then
				IsFileExcluded = True
				Exit Function
			End If
		Catch ex As Exception
			Call ShowException(ex.Message, "IsFileExcluded")
		End Try
	End Function
	
End Module
