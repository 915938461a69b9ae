''' <summary>
''' The rules under the windows: folders, progress, the trial count, the registry and deletions.
''' </summary>
Public Class RuleTests
    Inherits ProgramTest

    Const Trial As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\MyComputer\EHCM"
    Const TrialCopy As String = "SOFTWARE\Classes\CLSID\JJM"

    <Fact>
    Public Sub GetPathReadsTheFoldersWindowsKeepsAndIsEmptyWithoutThem()
        ' ProgramTest's constructor has just emptied the registry, so neither folder value exists
        ' yet and GetPath answers an empty string rather than failing.
        Assert.Equal("", sysinfo.GetPath("CookiePath"))
        Assert.Equal("", sysinfo.GetPath("WinRoot"))

        ' CookiePath is read from the current user's Shell Folders value Cookies, and WinRoot from
        ' SystemRoot under the local machine, as the assertions below show.
        Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders").SetValue("Cookies", "/home/user/Cookies")
        Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion").SetValue("SystemRoot", "/windows")

        Assert.Equal("/home/user/Cookies", sysinfo.GetPath("CookiePath"))
        Assert.Equal("/windows", sysinfo.GetPath("WinRoot"))
    End Sub

    <Fact>
    Public Sub GetWindowsInfoNamesNoWindowsOnThisPlatform()
        ' 0S is a Short zero: on this platform no Windows version is named.
        Assert.Equal(0S, sysinfo.GetWindowsInfo())
    End Sub

    <Fact>
    Public Sub UpdProgBarHoldsAZeroTotalWithinTheBar()
        ' A count of 1 against a total of 0 would divide by zero; the bar is held at 100, its top.
        ' A count of 0 of 0 gives 0.
        formctrl.UpdProgBar(1, 0, "Clearing: ")
        Assert.Equal(100, MCHEForm.DefInstance.barProgress.Value)

        formctrl.UpdProgBar(0, 0, "Clearing: ")
        Assert.Equal(0, MCHEForm.DefInstance.barProgress.Value)
    End Sub

    <Fact>
    Public Sub TheTrialCountIsHeldAcrossItsTwoKeys()
        ' The two keys disagree (NOS 0, SN 2). CheckUsage answers True and writes SN's 2 back into
        ' NOS.
        Registry.LocalMachine.CreateSubKey(Trial).SetValue("NOS", 0)
        Registry.LocalMachine.CreateSubKey(TrialCopy).SetValue("SN", 2)

        Assert.True(setctrl.CheckUsage())
        Assert.Equal(2, Registry.LocalMachine.OpenSubKey(Trial).GetValue("NOS"))

        ' IncrUseCount raises the count to 3. With NOS then deleted, CheckUsage restores 3 from SN
        ' and, at that count, answers False.
        setctrl.IncrUseCount()
        Registry.LocalMachine.OpenSubKey(Trial, True).DeleteValue("NOS")

        Assert.False(setctrl.CheckUsage())
        Assert.Equal(3, Registry.LocalMachine.OpenSubKey(Trial).GetValue("NOS"))
    End Sub

    <Fact>
    Public Sub RegistryHelpersAnswerWhatTheyDid()
        Registry.CurrentUser.CreateSubKey("Software\Tree\Leaf")
        Registry.CurrentUser.CreateSubKey("Software\Spyware\Leaf")

        ' Each helper answers True once the key and its child key are gone.
        Assert.True(RegistryHelpers.DeleteRegistryKeys(RegistryHelpers.HKCU, "Software\Tree"))
        Assert.True(RegistryHelpers.DeleteSpywareKeys(RegistryHelpers.HKCU, "Software\Spyware"))
        ' Software\Tree was just deleted, so the lookup falls back to the given default "none".
        Assert.Equal("none", RegistryHelpers.GetRegistryValue(RegistryHelpers.HKCU, "Software\Tree", "Missing", "none"))
    End Sub

    <Fact>
    Public Sub IsFileExcludedKeepsTheFilesWindowsNeeds()
        ' Matching differs by rule: a VB prefix is case-sensitive (VB1234.tmp kept, vb1234.tmp
        ' not), and a bare "info" is kept while info.txt is not.
        Assert.True(hdclean.IsFileExcluded("/c/Desktop.ini"))
        Assert.True(hdclean.IsFileExcluded("/c/VB1234.tmp"))
        Assert.True(hdclean.IsFileExcluded("/c/info"))
        Assert.False(hdclean.IsFileExcluded("/c/vb1234.tmp"))
        Assert.False(hdclean.IsFileExcluded("/c/info.txt"))
        Assert.False(hdclean.IsFileExcluded("/c/cookie.txt"))
    End Sub

    <Fact>
    Public Sub ClearFolderCountsTheFilesAndFoldersItDeletes()
        Dim Folder As String = NewFolder()
        Directory.CreateDirectory(Path.Combine(Folder, "sub"))
        File.WriteAllText(Path.Combine(Folder, "a.tmp"), "")
        File.WriteAllText(Path.Combine(Folder, "desktop.ini"), "")
        File.WriteAllText(Path.Combine(Folder, "sub", "b.tmp"), "")

        Assert.Equal(3, hdclean.ClearFolder(Folder))
        Assert.Equal({Path.Combine(Folder, "desktop.ini")}, Directory.GetFileSystemEntries(Folder))
    End Sub

End Class
