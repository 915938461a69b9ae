Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a fresh registry and folders, clicks as Windows Forms raises them, and an
''' answer to each dialog the program opens.
''' </summary>
Module TestSupport

    ''' <summary>
    ''' Each test starts from a registry the program never saw. Only Mono's registry, kept where
    ''' MONO_REGISTRY_PATH and HOME point, is ever emptied.
    ''' </summary>
    Sub ResetRegistry()
        If Environment.GetEnvironmentVariable("MONO_REGISTRY_PATH") Is Nothing Then Throw New InvalidOperationException("Set MONO_REGISTRY_PATH and HOME to temporary folders.")
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE", False)
        Registry.CurrentUser.DeleteSubKeyTree("Software", False)
        File.Delete(AppDomain.CurrentDomain.BaseDirectory & "MCHElog.txt")
    End Sub

    Sub CloseWindows()
        For Each Window As Form In Application.OpenForms.Cast(Of Form).ToList()
            Window.Dispose()
        Next
    End Sub

    Function NewFolder() As String
        NewFolder = Path.Combine(Path.GetTempPath(), "mche-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(NewFolder)
    End Function

    Function StartMainWindow() As MCHEForm
        StartMainWindow = MCHEForm.DefInstance
        StartMainWindow.Show()
        Application.DoEvents()
    End Function

    ''' <summary>
    ''' A click, raised through the control's own OnClick as a mouse click raises it: a check box
    ''' changes its state first.
    ''' </summary>
    Sub Click(ByVal Target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' A real click of the mouse through X (xdotool), at Across of Target's width, half way down.
    ''' </summary>
    Sub MouseClick(ByVal Target As Control, ByVal Across As Double)
        Dim At As Drawing.Point = Target.PointToScreen(New Drawing.Point(CInt(Target.Width * Across), Target.Height \ 2))
        Process.Start("xdotool", "mousemove " & At.X & " " & At.Y & " click 1").WaitForExit()
    End Sub

    ''' <summary>
    ''' Runs Action and closes each dialog it opens, newest first, as a user dismisses them.
    ''' Returns "type: caption" of each, in the order they were closed.
    ''' </summary>
    Function AnswerDialogs(ByVal Action As Action) As List(Of String)
        Dim Closed As New List(Of Form)
        Dim Before As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Using Driver As New Timer With {.Interval = 300}
            AddHandler Driver.Tick, Sub()
                                        Dim Newest As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(Open) Open.Visible AndAlso Open.Modal AndAlso Not Before.Contains(Open))
                                        If Newest Is Nothing Then Return
                                        Closed.Add(Newest)
                                        Newest.Close()
                                    End Sub
            Driver.Start()
            Action()
        End Using
        ' A dialog that is closed is only hidden; disposed now, it is not left to a finalizer.
        AnswerDialogs = Closed.Select(Function(Dialog) Dialog.GetType().Name & ": " & Dialog.Text).ToList()
        Closed.ForEach(Sub(Dialog) Dialog.Dispose())
    End Function

    ''' <summary>
    ''' A shell script at ScriptPath that may be run as a program.
    ''' </summary>
    Sub WriteScript(ByVal ScriptPath As String, ByVal Body As String)
        File.WriteAllText(ScriptPath, "#!/bin/sh" & vbLf & Body & vbLf)
        Process.Start("chmod", "+x """ & ScriptPath & """").WaitForExit()
    End Sub

    Function WaitFor(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Integer = 30) As Boolean
        Dim Deadline As Date = Now.AddSeconds(Seconds)
        Do Until Condition()
            If Now > Deadline Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(100)
        Loop
        Return True
    End Function

    Function Log() As String
        Dim LogFile As String = AppDomain.CurrentDomain.BaseDirectory & "MCHElog.txt"
        If Not File.Exists(LogFile) Then Return ""
        Return File.ReadAllText(LogFile)
    End Function

End Module

''' <summary>
''' A test of the program: it starts from a registry the program never saw and closes the windows
''' it opened.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Public Sub New()
        ResetRegistry()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseWindows()
    End Sub

End Class
