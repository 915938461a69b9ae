Option Strict Off
Option Explicit On
Module ftp

	Const FTPDomain As String = "updates.example" ' Domain name
	Const FTPUserName As String = "FTP_USERNAME" ' Username
	Const FTPPass As String = "FTP_PASSWORD" ' Password to server
	Const UpdatesPath As String = "/usr/www/docs/updates.example/updates/"

	Public Function StringReplaceChars(ByVal Text As String, ByVal Find As String, ByVal ReplaceWith As String) As String
		StringReplaceChars = Replace(Text, Find, ReplaceWith)
	End Function

	''' <summary>
	''' Sends this install's details, GetVars(), to the updates folder under a name made from the
	''' serial number. A server that can't be reached is only logged.
	''' </summary>
	Public Sub SendInfoFile()
		Dim InfoFile As String = setctrl.Get_App_Path() & "mcheinfo.txt"
		Dim RemoteFile As String = GetMCHESerial() & ".txt"

		Try
			IO.File.WriteAllText(InfoFile, GetVars())
			Dim FTPServer As New clsFTP(FTPDomain, UpdatesPath, FTPUserName, FTPPass, 21)
			If FTPServer.Login() AndAlso FTPServer.UploadFile(InfoFile, RemoteFile) Then
				logfileIO.UpdateLog("Sent install details as " & RemoteFile)
			Else
				logfileIO.UpdateLog("Could not send install details to " & FTPDomain)
			End If
			IO.File.Delete(InfoFile)
		Catch ex As Exception
			logfileIO.UpdateLog("Could not send install details: " & ex.Message)
		End Try
	End Sub

End Module
