Option Strict Off
Option Explicit On
Imports System.Net
''' <summary>
''' The update server's FTP client. A remote name without a leading "/" lies under RemotePath.
''' </summary>
Friend Class clsFTP

	Private ReadOnly Domain As String
	Private ReadOnly RemotePath As String
	Private ReadOnly UserName As String
	Private ReadOnly Password As String
	Private ReadOnly Port As Integer

	Public Sub New(ByVal Domain As String, ByVal RemotePath As String, ByVal UserName As String, ByVal Password As String, ByVal Port As Integer)
		Me.Domain = Domain
		Me.RemotePath = RemotePath
		Me.UserName = UserName
		Me.Password = Password
		Me.Port = Port
	End Sub

	''' <summary>
	''' True when the server accepts the user and lists RemotePath; False when it can't be reached
	''' or refuses.
	''' </summary>
	Public Function Login() As Boolean
		Try
			Request(RemotePath, WebRequestMethods.Ftp.ListDirectory).GetResponse().Close()
			Return True
		Catch ex As Exception
			Return False
		End Try
	End Function

	''' <summary>
	''' A failed download leaves no LocalFile behind.
	''' </summary>
	Public Function DownloadFile(ByVal RemoteFile As String, ByVal LocalFile As String) As Boolean
		Try
			Using Response As WebResponse = Request(RemoteFile, WebRequestMethods.Ftp.DownloadFile).GetResponse()
				Using Source As IO.Stream = Response.GetResponseStream(), Target As New IO.FileStream(LocalFile, IO.FileMode.Create)
					Source.CopyTo(Target)
				End Using
			End Using
			Return True
		Catch ex As Exception
			If IO.File.Exists(LocalFile) Then IO.File.Delete(LocalFile)
			Return False
		End Try
	End Function

	Public Function UploadFile(ByVal LocalFile As String, ByVal RemoteFile As String) As Boolean
		Try
			Dim Upload As FtpWebRequest = Request(RemoteFile, WebRequestMethods.Ftp.UploadFile)
			Using Target As IO.Stream = Upload.GetRequestStream(), Source As IO.Stream = IO.File.OpenRead(LocalFile)
				Source.CopyTo(Target)
			End Using
			Upload.GetResponse().Close()
			Return True
		Catch ex As Exception
			Return False
		End Try
	End Function

	Private Function Request(ByVal RemoteFile As String, ByVal Method As String) As FtpWebRequest
		If Not RemoteFile.StartsWith("/") Then RemoteFile = RemotePath & RemoteFile
		Request = CType(WebRequest.Create("ftp://" & Domain & ":" & Port & RemoteFile), FtpWebRequest)
		Request.Method = Method
		Request.Credentials = New NetworkCredential(UserName, Password)
	End Function

End Class
