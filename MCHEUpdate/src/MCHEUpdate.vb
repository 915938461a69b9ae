''' <summary>
''' Updates the main program in place when the form loads: it ends every running mche.exe process,
''' replaces mche.exe with any pending newmche.exe or mche.new after saving the old copy as
''' mche.exe.bak, then relaunches mche.exe and exits.
''' </summary>
Public Class MCHEUpdate

    Private Declare Function ExitProcess Lib "kernel32" (ByVal ExitCode As Integer) As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub MCHEUpdate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Visible = True
        Dim obj As Object

        Try
            ' Running copies are ended first so mche.exe can be overwritten; WMI errors are
            ' ignored so the update still runs.
            For Each obj In GetObject("winmgmts:").ExecQuery("select * from Win32_Process")
                If LCase(obj.name) = "mche.exe" Then
                    obj.Terminate()
                End If
            Next
        Catch ex As Exception
        End Try

        Try
            If IO.File.Exists(AppDomain.CurrentDomain.BaseDirectory & "newmche.exe") Then
                IO.File.Copy(AppDomain.CurrentDomain.BaseDirectory & "mche.exe", AppDomain.CurrentDomain.BaseDirectory & "mche.exe.bak", True)
                IO.File.Copy(AppDomain.CurrentDomain.BaseDirectory & "newmche.exe", AppDomain.CurrentDomain.BaseDirectory & "mche.exe", True)
                IO.File.Delete(AppDomain.CurrentDomain.BaseDirectory & "newmche.exe")
            End If

            ' If both pending files exist, mche.new is applied last and wins, leaving the
            ' newmche.exe build in the backup.
            If IO.File.Exists(AppDomain.CurrentDomain.BaseDirectory & "mche.new") Then
                IO.File.Copy(AppDomain.CurrentDomain.BaseDirectory & "mche.exe", AppDomain.CurrentDomain.BaseDirectory & "mche.exe.bak", True)
                IO.File.Copy(AppDomain.CurrentDomain.BaseDirectory & "mche.new", AppDomain.CurrentDomain.BaseDirectory & "mche.exe", True)
                IO.File.Delete(AppDomain.CurrentDomain.BaseDirectory & "mche.new")
            End If
            IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
            Shell(AppDomain.CurrentDomain.BaseDirectory & "mche.exe", AppWinStyle.NormalFocus, False)
            ' Exits with code 99 at once, without waiting for the relaunched program.
            ExitProcess(99)
        Catch ex2 As Exception
            ' Any failed copy, delete or launch lands here.
            MsgBox("Unable to overwrite MCHE.exe, you must do so manually", MsgBoxStyle.OKOnly, "Error")
        End Try
    End Sub
End Class
