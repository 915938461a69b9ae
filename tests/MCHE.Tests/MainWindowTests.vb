''' <summary>
''' The main window, each action through the handlers the form joins to its controls.
''' </summary>
Public Class MainWindowTests
    Inherits ProgramTest

    Const RegSection As String = "SOFTWARE\Evvovan Innovations\MCHE\2005"
    Const AppPaths As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths"
    ''' <summary>
    ''' The key holding NOS, the count of unlicensed checkups, which the tests read after each run.
    ''' </summary>
    Const Trial As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\MyComputer\EHCM"

    <Fact>
    Public Sub StartShowsTheDefaultOptionsAndTheSystem()
        Dim Window As MCHEForm = StartMainWindow()

        ' Start writes the default options, ScanAppPaths 1 and CleanCookies 0, and the boxes show
        ' them.
        Assert.Equal(1, Registry.LocalMachine.OpenSubKey(RegSection).GetValue("ScanAppPaths"))
        Assert.Equal(0, Registry.LocalMachine.OpenSubKey(RegSection).GetValue("CleanCookies"))
        Assert.Equal(CheckState.Checked, Window.chkScanRegAppPaths.CheckState)
        Assert.Equal(CheckState.Unchecked, Window.chkDelCookies.CheckState)
        Assert.NotEqual("", Window.txtSysInfoOS.Text)
        Assert.True(CDbl(Window.SysInfoRAM.Text) > 0)
        Assert.True(CDbl(Window.SysInfoHD.Text) > 0)
        ' Disk size must equal free plus used to one decimal place.
        Assert.Equal(CDbl(Window.SysInfoHD.Text), CDbl(Window.SysInfoHDFree.Text) + CDbl(Window.SysInfoHDUsed.Text), 1)
        Assert.False(Window.btnStopCheckup.Visible)
        ' Hidden because the load ends with ShowAdvanced(False) over the advanced area.
        Assert.False(Window.chkScanRegAppPaths.Visible)
    End Sub

    <Fact>
    Public Sub AnOptionClickedIsStoredAndShownAtTheNextStart()
        Click(StartMainWindow().chkDelCookies)
        Assert.Equal(1, Registry.LocalMachine.OpenSubKey(RegSection).GetValue("CleanCookies"))

        ' The window is closed and started again, so the checked state comes back from the
        ' registry rather than from the open form.
        CloseWindows()
        Assert.Equal(CheckState.Checked, StartMainWindow().chkDelCookies.CheckState)
    End Sub

    <Fact>
    Public Sub CheckupDeletesInvalidAppPathsAndCookies()
        Dim Windows As String = NewFolder()
        Dim Cookies As String = NewFolder()
        File.WriteAllText(Path.Combine(Windows, "GOOD.EXE"), "")
        File.WriteAllText(Path.Combine(Cookies, "user@site.txt"), "")
        File.WriteAllText(Path.Combine(Cookies, "user@other.txt"), "")
        Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion").SetValue("SystemRoot", Windows)
        Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders").SetValue("Cookies", Cookies)
        ' Must be kept although it names the file through %SystemRoot%, a forward slash and lower
        ' case while the file on disk is GOOD.EXE.
        Registry.LocalMachine.CreateSubKey(AppPaths & "\good.exe").SetValue("", "%SystemRoot%/good.exe")
        ' Points at a file never written, so this is the entry the checkup deletes.
        Registry.LocalMachine.CreateSubKey(AppPaths & "\gone.exe").SetValue("", Path.Combine(Windows, "gone.exe"))
        Registry.LocalMachine.CreateSubKey(RegSection).SetValue("CleanCookies", 1)
        Dim Window As MCHEForm = StartMainWindow()

        ' The click returns only after the whole checkup, so the results are checked at once.
        Click(Window.btnRunMC)

        Assert.NotNull(Registry.LocalMachine.OpenSubKey(AppPaths & "\good.exe"))
        Assert.Null(Registry.LocalMachine.OpenSubKey(AppPaths & "\gone.exe"))
        Assert.Empty(Directory.GetFiles(Cookies))
        ' The counters show one App Paths key and two cookie files removed.
        Assert.Equal("1", Window.ctDeletedAppPaths.Text)
        Assert.Equal("2", Window.txtDelCookies.Text)
        Assert.Contains("Beginning Registry Clean-up", Window.txtInfo.Text)
        Assert.Contains("Checkup started", Log())
        Assert.Contains("Checkup ended", Log())
        ' There is no licence, so the run is counted once.
        Assert.Equal(1, Registry.LocalMachine.OpenSubKey(Trial).GetValue("NOS"))
        Assert.True(Window.btnRunMC.Visible)
        Assert.False(Window.btnStopCheckup.Visible)
    End Sub

    <Fact>
    Public Sub TheFourthUnlicensedCheckupOpensTheActivationWindowInstead()
        ' The count is 3 in both keys the test seeds, so the usage check refuses and no checkup
        ' runs.
        Registry.LocalMachine.CreateSubKey(Trial).SetValue("NOS", 3)
        Registry.LocalMachine.CreateSubKey("SOFTWARE\Classes\CLSID\JJM").SetValue("SN", 3)
        Dim Window As MCHEForm = StartMainWindow()

        Dim Dialogs As List(Of String) = AnswerDialogs(Sub() Click(Window.btnRunMC))

        ' The message box comes first, then the activation window; the log shows no start and the
        ' count stays at 3.
        Assert.Equal("MessageBoxForm: Activation required", Dialogs.First())
        Assert.Contains(Dialogs, Function(Dialog) Dialog.StartsWith("ActivateForm:"))
        Assert.DoesNotContain("Checkup started", Log())
        Assert.Equal(3, Registry.LocalMachine.OpenSubKey(Trial).GetValue("NOS"))
    End Sub

    <Fact>
    Public Sub StopEndsTheCheckupAtItsNextCheck()
        ' Three App Paths entries that all point nowhere, so each would be deleted if the checkup
        ' ran to its end.
        For Each Name As String In {"a.exe", "b.exe", "c.exe"}
            Registry.LocalMachine.CreateSubKey(AppPaths & "\" & Name).SetValue("", "/nowhere/" & Name)
        Next
        Dim Window As MCHEForm = StartMainWindow()
        ' Real clicks, as Mono routes them to the control that holds the mouse. Stop, shown where
        ' Run was, is clicked at another point, so the two clicks are not one double click.
        Dim StopClicked As Boolean
        ' The first item status shown means the scan is under way, and the handler then clicks
        ' Stop once.
        AddHandler Window.txtStatus3.TextChanged, Sub()
                                                      If StopClicked Then Return
                                                      StopClicked = True
                                                      MouseClick(Window.btnStopCheckup, 0.25)
                                                  End Sub

        ' The test waits for the end through the log rather than assuming the click has finished.
        MouseClick(Window.btnRunMC, 0.5)

        Assert.True(WaitFor(Function() Log().Contains("Checkup ended")))
        ' Only one entry was deleted before Stop took effect, the hard drive step never began, and
        ' the stopped run still counted.
        Assert.Equal(2, Registry.LocalMachine.OpenSubKey(AppPaths).SubKeyCount)
        Assert.DoesNotContain("-Clearing Temporary Internet Files Folder", Log())
        Assert.Equal(1, Registry.LocalMachine.OpenSubKey(Trial).GetValue("NOS"))
    End Sub

    <Fact>
    Public Sub ShowAndHideAdvancedKeepTheDesignersHiddenControlsHidden()
        Dim Window As MCHEForm = StartMainWindow()

        Click(Window.btnShowAdvanced)
        Assert.True(Window.chkScanRegAppPaths.Visible)
        Assert.True(Window.ctDeletedAppPaths.Visible)
        ' chkCLSIDs stays hidden: load gathered only controls visible between Line1 and Line2, so
        ' a control the designer hid is never shown.
        Assert.False(Window.chkCLSIDs.Visible)
        Assert.True(Window.btnHideAdvanced.Visible)
        Assert.False(Window.btnShowAdvanced.Visible)

        Click(Window.btnHideAdvanced)
        Assert.False(Window.chkScanRegAppPaths.Visible)
        Assert.True(Window.btnShowAdvanced.Visible)
    End Sub

    <Fact>
    Public Sub RunOnceIsSetAndCleared()
        Const RunOnce As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce"
        Dim Window As MCHEForm = StartMainWindow()

        Click(Window.chkRunOnce)
        ' The value is the program folder, with its trailing separator, followed by mche.exe.
        Assert.Equal(AppDomain.CurrentDomain.BaseDirectory & "mche.exe", Registry.LocalMachine.OpenSubKey(RunOnce).GetValue("MCHE"))

        Click(Window.chkRunOnce)
        Assert.Null(Registry.LocalMachine.OpenSubKey(RunOnce).GetValue("MCHE"))
    End Sub

    <Fact>
    Public Sub HelpOpensItsPageInTheBrowserTheRegistryNames()
        Dim Browser As String = Path.Combine(NewFolder(), "browser.sh")
        ' A script stands in for the browser named under IEXPLORE.EXE and records the arguments it
        ' is given.
        WriteScript(Browser, "echo ""$@"" > """ & Browser & ".out""")
        Registry.LocalMachine.CreateSubKey(AppPaths & "\IEXPLORE.EXE").SetValue("", Browser)

        Click(StartMainWindow().btnHelp)

        Assert.True(WaitFor(Function() File.Exists(Browser & ".out")))
        ' The address comes first, then the install's details from ver= on.
        Assert.StartsWith("www.vendor.example/index.php?page=help&ver=", File.ReadAllText(Browser & ".out"))
    End Sub

    <Fact>
    Public Sub ViewLogOpensTheLogInTheSystemsViewer()
        Dim Viewer As String = NewFolder()
        WriteScript(Path.Combine(Viewer, "xdg-open"), "echo ""$@"" > """ & Viewer & "/opened""")
        ' The fake xdg-open goes first on PATH, since on Unix the log is opened by calling
        ' xdg-open by name.
        Environment.SetEnvironmentVariable("PATH", Viewer & ":" & Environment.GetEnvironmentVariable("PATH"))

        Click(StartMainWindow().btnViewLog)

        Assert.True(WaitFor(Function() File.Exists(Viewer & "/opened")))
        ' Trim drops the newline that echo adds.
        Assert.Equal(AppDomain.CurrentDomain.BaseDirectory & "MCHElog.txt", File.ReadAllText(Viewer & "/opened").Trim())
    End Sub

    <Fact>
    Public Sub RegisterOpensTheActivationWindow()
        Dim Window As MCHEForm = StartMainWindow()

        ' One of the dialogs answered during the click must be the activation window.
        Assert.Contains(AnswerDialogs(Sub() Click(Window.btnRegister)), Function(Dialog) Dialog.StartsWith("ActivateForm:"))
    End Sub

    <Fact>
    Public Sub UpdatesOpensTheUpdatesWindow()
        Click(StartMainWindow().btnUpdates)

        Assert.True(clsFrmUpdate.DefInstance.Visible)
        ' The updates window opens showing its start prompt.
        Assert.Equal("Click 'Get Updates' to begin.", clsFrmUpdate.DefInstance.ftpStatus.Text.Trim())
    End Sub

End Class
