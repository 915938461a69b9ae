Option Strict Off
Option Explicit On
''' <summary>
''' The main window's status lines and progress bars, as the cleanup modules report to them.
''' </summary>
Module formctrl

	''' <summary>
	''' The tasks that report to the overall bar, in the order ScanRegistry and ScanHardDrive run
	''' them.
	''' </summary>
	Private ReadOnly MainTasks() As String = {"AppPaths", "FontEntries", "Uninstall", "ActiveX", "TempINet", "Cookies", "BrowserHistory"}

	''' <summary>
	''' Shows NewStatus in the main status line. With ShowInfo it is also added as a line to
	''' txtInfo, the run's summary. NewStatus is handed back for the log.
	''' </summary>
	Public Function UpdateStatus(ByVal NewStatus As String, ByVal ShowInfo As Boolean) As String
		MCHEForm.DefInstance.txtMainStatus.Text = NewStatus
		MCHEForm.DefInstance.txtMainStatus.Refresh()
		If ShowInfo Then
			MCHEForm.DefInstance.txtInfo.AppendText(NewStatus & vbCrLf)
		End If
		UpdateStatus = NewStatus
	End Function

	''' <summary>
	''' The task under way.
	''' </summary>
	Public Sub UpdateStatus2(ByVal NewStatus As String)
		MCHEForm.DefInstance.txtStatus2.Text = NewStatus
		MCHEForm.DefInstance.txtStatus2.Refresh()
	End Sub

	''' <summary>
	''' The item under way.
	''' </summary>
	Public Sub UpdateStatus3(ByVal NewStatus As String)
		MCHEForm.DefInstance.txtStatus3.Text = NewStatus
		MCHEForm.DefInstance.txtStatus3.Refresh()
	End Sub

	Public Sub UpdProgBar(ByVal SoFar As Double, ByVal Total As Double, ByVal Caption As String)
		Dim Percent As Integer = Percentage(SoFar, Total)
		MCHEForm.DefInstance.barProgress.Value = Percent
		DrawProgress(MCHEForm.DefInstance.lblTaskProgress, Caption & Percent & "%")
	End Sub

	''' <summary>
	''' The overall bar: the tasks before this one in MainTasks, plus this task's own share.
	''' </summary>
	Public Sub UpdMainProgBar(ByVal Section As String, ByVal Task As String, ByVal SoFar As Double, ByVal Total As Double)
		Dim Percent As Integer = (Array.IndexOf(MainTasks, Task) * 100 + Percentage(SoFar, Total)) \ MainTasks.Length
		MCHEForm.DefInstance.barProgressMain.Value = Percent
		DrawProgress(MCHEForm.DefInstance.lblOverallProgress, Section & ": " & Percent & "%")
	End Sub

	''' <summary>
	''' SoFar of Total in percent, held to 0-100. Callers pass UBound counts, so Total can be 0 or
	''' below SoFar.
	''' </summary>
	Private Function Percentage(ByVal SoFar As Double, ByVal Total As Double) As Integer
		If Total <= 0 Then Return If(SoFar > 0, 100, 0)
		Return CInt(Math.Min(100, Math.Max(0, SoFar / Total * 100)))
	End Function

	''' <summary>
	''' The progress labels are PictureBoxes, so the text is drawn on a picture of their size.
	''' </summary>
	Private Sub DrawProgress(ByVal Box As PictureBox, ByVal Text As String)
		Dim Picture As New Bitmap(Math.Max(1, Box.Width), Math.Max(1, Box.Height))
		Using Canvas As Graphics = Graphics.FromImage(Picture)
			Canvas.Clear(Box.BackColor)
			Canvas.DrawString(Text, Box.Font, Brushes.Black, 0, 0)
		End Using
		If Box.Image IsNot Nothing Then Box.Image.Dispose()
		Box.Image = Picture
		Box.Refresh()
	End Sub

End Module
