' Appends one line of text to a log file in the application folder: MCHElog.txt for activity and
' exceptions, UpdateLog.txt for update messages, opening and closing the file on every call.
Option Strict Off
Option Explicit On

Module logfileIO
	Public Function ShowException(ByVal Message As String, ByVal FunctionName As String) As Object
		MCHELog("An Exception occurred in " & FunctionName & " : " & Message)
	End Function

	Public Function MCHELog(ByVal Line As String) As Boolean
		' A runtime error, such as a locked file, is suppressed here, so a failed write is not
		' raised to the caller.
		On Error Resume Next
		Dim writer As New IO.StreamWriter(setctrl.Get_App_Path() & "MCHElog.txt", True)
		writer.WriteLine(Line)
		writer.Close()
	End Function

	Public Function UpdateLog(ByVal Line As String) As Boolean
		On Error Resume Next
		Dim writer As New IO.StreamWriter(setctrl.Get_App_Path() & "UpdateLog.txt", True)
		writer.WriteLine(Line)
		writer.Close()
	End Function

End Module
