Option Strict Off
Option Explicit On
Friend Class clsFrmUpdate
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the lazily created shared form instance that DefInstance hands out, so every code path
    ''' that reaches the form through DefInstance shares one window until it is disposed.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As clsFrmUpdate
    Private Shared m_InitializingDefInstance As Boolean

    Public Shared Property DefInstance() As clsFrmUpdate
        Get
            ' A disposed form cannot be shown again, so a closed window is replaced by a fresh one
            ' on the next read instead of being returned.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New clsFrmUpdate()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As clsFrmUpdate)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    ''' <summary>
    ''' The kernel32 ExitProcess call ends the whole process at once, without the usual form
    ''' closing, and is only reached when a complete new executable is ready to hand over.
    ''' </summary>
    Private Declare Function ExitProcess Lib "kernel32" (ByVal ExitCode As Integer) As Integer
	
    Const FTPDomain As String = "updates.example" ' Domain name
    Const FTPUserName As String = "FTP_USERNAME" ' Username
    Const FTPPass As String = "FTP_PASSWORD" ' Password to server
    Const UpdatesPath As String = "/usr/www/docs/updates.example/updates/"
    ''' <summary>
    ''' This is the cancel flag shared by the buttons and the update loop; it is cleared by
    ''' StopUpdating and read through ContinueUpdating.
    ''' </summary>
    Dim KeepUpdating As Boolean = True
    Dim AlreadyShowing As Boolean
	
	Private Sub btnFtpCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnFtpCancel.Click
		' Cancelling only clears the flag and resets the buttons, so a download already in
		' progress finishes before the loop notices.
		StopUpdating()
	End Sub


    Private Sub btnFTPClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnFTPClose.Click
        Me.Hide()
        ' Because the form closes through DefInstance, the next DefInstance read builds a new form
        ' once this one is disposed.
        clsFrmUpdate.DefInstance.Close()
    End Sub
	
    Private Sub clsFrmUpdate_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        KeepUpdating = True
        btnFTPClose.Enabled = True
        btnFTPClose.Visible = True
        btnFtpCancel.Enabled = True
        ' Cancel stays hidden until a run starts, and Close stays usable while idle.
        btnFtpCancel.Visible = False
        btnGetUpdates.Visible = True
        UpdateFTPStatus("Click 'Get Updates' to begin.")
        Me.btnGetUpdates.Focus()


        Me.Visible = True

    End Sub
	
    Function UpdateFTPStatus(ByVal NewStatus As String) As String
        ' New lines are put in front of the old text, so the newest status is always at the top of
        ' the box.
        ftpStatus.Text = NewStatus & vbNewLine & ftpStatus.Text
        ' The function returns the same text it shows, which lets callers nest it inside
        ' logfileIO.UpdateLog to show and log one message in a single call.
        UpdateFTPStatus = NewStatus
        ' The refresh goes through DefInstance, which builds a new form if none is live.
        clsFrmUpdate.DefInstance.ftpStatus.Refresh() ' Force the form to refresh.
		
	End Function


    Function GetUpdates() As Boolean

        Dim FileName As String
        Dim SizeDesc As String
        Dim FileReader As IO.StreamReader
        Dim MCHENewSize As Integer = 0

        Dim MCHEUpdateAvail As Boolean = False

        Try
            btnFtpCancel.Visible = True
            btnGetUpdates.Visible = False


            ' Close is disabled while the run works, and StopUpdating enables it again on every
            ' exit path except the early return after a retried login.
            btnFTPClose.Enabled = False
            KeepUpdating = True


            Dim FTPServer As New clsFTP(FTPDomain, UpdatesPath, FTPUserName, FTPPass, 21)

            If FTPServer.Login() Then

                Application.DoEvents()
                Me.Refresh()

                logfileIO.UpdateLog(UpdateFTPStatus("Getting Update List."))
                'check to see if update file exists.  If it does, delete it.  Start with a clean slate.
                If IO.File.Exists(setctrl.Get_App_Path() & "updateinfo.txt") Then
                    IO.File.Delete(setctrl.Get_App_Path() & "updateinfo.txt")
                End If

                FTPServer.DownloadFile("updateinfo.txt", setctrl.Get_App_Path() & "updateinfo.txt")
                If IO.File.Exists(setctrl.Get_App_Path() & "updateinfo.txt") Then
                    FileReader = New IO.StreamReader(setctrl.Get_App_Path() & "updateinfo.txt")
                    ftp.SendInfoFile()
                    logfileIO.UpdateLog(UpdateFTPStatus("Processing Update List."))
                    Dim LocalFileInfo As IO.FileInfo
                    Dim LocalFilePath As String, FTPPath As String

                    ' The list is read as pairs of lines, a file name followed by its expected
                    ' size in bytes.
                    Do
                        ' The DoEvents calls let a Cancel click run StopUpdating between entries,
                        ' and that click is checked here, before each changed-file download, and
                        ' in the loop's exit test.
                        Application.DoEvents()
                        Me.Refresh()
                        If ContinueUpdating() = True Then

                            FileName = FileReader.ReadLine
                            SizeDesc = FileReader.ReadLine

                            ' In VB a Nothing string compares equal to "", so an end-of-file read
                            ' is skipped here without an exception, even though Or evaluates every
                            ' test.
                            If (FileName Is Nothing) Or (FileName = "") Or (SizeDesc Is Nothing) Or (SizeDesc = "") Then
                                'blank or null line.  Ignore
                            ElseIf Not IsInsideAppPath(FileName) Then
                                logfileIO.UpdateLog(UpdateFTPStatus("File name " & FileName & " is outside the program folder.  Skipping file"))
                            Else

                                ' This flag is reset for each entry; once it is True, the
                                ' restore-on-failure step below is skipped for that entry.
                                MCHEUpdateAvail = False
                                'check to see if it's mche.exe.  If it is, file is a different path.
                                If LCase(FileName) = "mche.exe" Then
                                    ' The new executable is saved as mche.new rather than over the
                                    ' file that is running, and it is only swapped in later by the
                                    ' separate updater.
                                    LocalFilePath = setctrl.Get_App_Path() & "mche.new" 'rename exe for download.
                                    FTPPath = UpdatesPath & "mche.exe"
                                    MCHEUpdateAvail = True
                                    If IsNumeric(SizeDesc) Then
                                        MCHENewSize = CInt(SizeDesc)
                                    Else
                                        ' A size of -1 can never equal a file length, so a
                                        ' non-numeric size for mche.exe makes the check after the
                                        ' loop delete mche.new.
                                        MCHENewSize = -1
                                    End If

                                Else 'if not, treat it like a descriptor file with full path
                                    LocalFilePath = setctrl.Get_App_Path() & FileName
                                    ' Backslashes become forward slashes for the server path, so
                                    ' "data\a.txt" is fetched from UpdatesPath & "data/a.txt".
                                    FTPPath = UpdatesPath & ftp.StringReplaceChars(FileName, "\", "/")
                                End If

                                'see if file exists
                                If System.IO.File.Exists(setctrl.Get_App_Path() & FileName) = True Then
                                    'if so, check its size.
                                    LocalFileInfo = New IO.FileInfo(setctrl.Get_App_Path() & FileName)
                                    If IsNumeric(SizeDesc) Then
                                        ' The size test is the only freshness check, so a changed
                                        ' file that happens to keep the same byte count is treated
                                        ' as up to date.
                                        If LocalFileInfo.Length <> CInt(SizeDesc) Then
                                            logfileIO.UpdateLog(UpdateFTPStatus("Getting updated " & FileName & " file."))
                                            'if not, delete local file and download again.
                                            If System.IO.File.Exists(LocalFilePath) Then
                                                ' The backup is kept so the restore step below can
                                                ' bring the old file back if the download leaves
                                                ' nothing behind, and it is not removed after a
                                                ' successful download.
                                                System.IO.File.Copy(LocalFilePath, LocalFilePath & ".bak", True) 'make a backup in case something bad happens
                                                System.IO.File.Delete(LocalFilePath) 'delete the current local file (it will be replaced by the version on the ftp server.)
                                            End If
                                            If ContinueUpdating() Then
                                                FTPServer.DownloadFile(FTPPath, LocalFilePath) 'get update
                                                If System.IO.File.Exists(LocalFilePath) Then
                                                    logfileIO.UpdateLog(UpdateFTPStatus("Updated " & LocalFilePath & " recieved successfully!"))
                                                End If
                                            End If
                                        Else
                                            logfileIO.UpdateLog(LocalFilePath & " is up to date.")
                                            ' Setting the flag here also covers up-to-date files,
                                            ' which have nothing to restore.
                                            MCHEUpdateAvail = True
                                        End If
                                    Else
                                        logfileIO.UpdateLog(UpdateFTPStatus("File Size Descriptor not numeric.  Skipping file"))
                                    End If
                                    'file not present.  (deleted or new file)
                                    'get update from server.
                                Else
                                    ' When mche.exe is missing locally, this branch sets the
                                    ' target to mche.exe itself rather than mche.new.
                                    LocalFilePath = setctrl.Get_App_Path() & FileName
                                    FTPPath = UpdatesPath & ftp.StringReplaceChars(FileName, "\", "/")
                                    logfileIO.UpdateLog(UpdateFTPStatus("Getting new file: " & FileName))
                                    ' Unlike the changed-file branch, new files are downloaded
                                    ' without checking ContinueUpdating first.
                                    FTPServer.DownloadFile(FTPPath, LocalFilePath)
                                    If System.IO.File.Exists(LocalFilePath) Then
                                        logfileIO.UpdateLog(UpdateFTPStatus("New File: " & LocalFilePath & " recieved successfully!"))
                                    End If
                                End If
                                If Not MCHEUpdateAvail Then 'neither mche.exe, checked after the list, nor up to date.
                                    If Not System.IO.File.Exists(LocalFilePath) Then 'file failed to download.
                                        If System.IO.File.Exists(LocalFilePath & ".bak") Then
                                            logfileIO.UpdateLog(UpdateFTPStatus(LocalFilePath & " failed to download.  Restoring backup of old file."))
                                            System.IO.File.Copy(LocalFilePath & ".bak", LocalFilePath, True)
                                            System.IO.File.Delete(LocalFilePath & ".bak")
                                        Else
                                            logfileIO.UpdateLog(UpdateFTPStatus("File " & LocalFilePath & " failed to download!"))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Loop Until (FileName Is Nothing And SizeDesc Is Nothing) Or (FileName = "" And SizeDesc = "") Or Not ContinueUpdating() 'if we get a null line, we're at the end of the file.
                    Application.DoEvents() : Me.Refresh()
                    FileReader.Close()
                    FileReader = Nothing
                    ' The list is deleted before the executable handover, so it never survives
                    ' into the updater's run.
                    IO.File.Delete(setctrl.Get_App_Path() & "updateinfo.txt")
                    If IO.File.Exists(setctrl.Get_App_Path() & "mche.new") Then 'mche.exe was downloaded.
                        LocalFileInfo = New IO.FileInfo(setctrl.Get_App_Path() & "mche.new")
                        ' For example, a listed size of "524288" and a 524288-byte mche.new starts
                        ' the updater; a leftover mche.new from an earlier run is compared with 0
                        ' when mche.exe was not listed this time, so any non-empty leftover is
                        ' deleted.
                        If LocalFileInfo.Length = MCHENewSize Then 'New mche is the correct size
                            Shell(setctrl.Get_App_Path() & "MCHEUpdate.exe") ' Start updater app
                            ExitProcess(99)
                        Else
                            IO.File.Delete(setctrl.Get_App_Path() & "mche.new") 'mche.exe is not correct size.  The download is incomplete.  Delete it and try again later.
                        End If
                    End If
                Else
                    Application.DoEvents() : Me.Refresh()
                    logfileIO.UpdateLog(UpdateFTPStatus("Failed to get update info file.  Can't continue with updates.  Please try again later."))
                End If
            Else
                If MsgBox("You must be online to download updates." & vbNewLine & vbNewLine & "Please click 'OK' when you have connected to the internet.", MsgBoxStyle.OKCancel, "Connection required.") = MsgBoxResult.OK Then
                    ' Choosing OK retries the whole process recursively, and the Exit skips this
                    ' call's own StopUpdating and completion message because the retry does its
                    ' own; choosing Cancel falls through to them.
                    GetUpdates()
                    Exit Function
                End If
            End If
        Catch ex As Exception
            ' The reader is closed before the status update, so the list file is released even
            ' when the run fails partway.
            If Not FileReader Is Nothing Then FileReader.Close()
            logfileIO.UpdateLog(UpdateFTPStatus("Update failed: " & ex.Message))
            StopUpdating()
            ' Leaving here skips the "Update process complete." message after a failure.
            Exit Function
        End Try
        StopUpdating()
        Me.Refresh()
        logfileIO.UpdateLog(UpdateFTPStatus("Update process complete."))
        Application.DoEvents() : Me.Refresh()
    End Function


    Function StopUpdating() As Boolean

        btnFTPClose.Enabled = True
        btnGetUpdates.Visible = True
        btnFtpCancel.Visible = False
        ' Clearing the flag makes ContinueUpdating return False, which ends the loop at its next
        ' check.
        KeepUpdating = False
        btnFTPClose.Focus()
        Application.DoEvents() : Me.Refresh()
    End Function

    Private Sub btnGetUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetUpdates.Click
        GetUpdates()
    End Sub


    Private Function IsInsideAppPath(ByVal RelativeName As String) As Boolean
        Try
            Dim BasePath As String = setctrl.Get_App_Path()
            ' An empty app path falls back to the current directory, which matches how the
            ' relative target below resolves.
            Dim BaseFull As String = IO.Path.GetFullPath(If(String.IsNullOrEmpty(BasePath), ".", BasePath))
            If Not BaseFull.EndsWith(IO.Path.DirectorySeparatorChar.ToString()) Then BaseFull &= IO.Path.DirectorySeparatorChar
            Dim TargetFull As String = IO.Path.GetFullPath(BasePath & RelativeName)
            ' The target must start with the base folder plus its separator and be longer than it.
            ' For example, with base C:\App\, the name "data\a.txt" passes, "..\b.dll" resolves to
            ' C:\b.dll and fails, and "." resolves to the folder itself and fails the length test.
            Return TargetFull.StartsWith(BaseFull, StringComparison.OrdinalIgnoreCase) AndAlso TargetFull.Length > BaseFull.Length
        Catch
            ' Names that GetFullPath cannot resolve, for example because of invalid characters,
            ' are rejected rather than allowed through.
            Return False
        End Try
    End Function

    Function ContinueUpdating() As Boolean
        ' This simply mirrors KeepUpdating, so it only becomes False after StopUpdating runs,
        ' either from Cancel or at the end of a run.
        If KeepUpdating = False Then
            Return False
        Else
            Return True
        End If
    End Function
End Class
