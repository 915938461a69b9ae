''' <summary>
''' MCHEUpdate.exe run as a program, from a copy of the program folder.
''' </summary>
Public Class MCHEUpdateTests

    ''' <summary>
    ''' The bin folder three levels above the test's own output folder, from which the updater is
    ''' copied.
    ''' </summary>
    ReadOnly Programs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "bin"))

    ''' <summary>
    ''' A folder holding MCHEUpdate.exe with what it needs, and an old mche.exe.
    ''' </summary>
    Private Function ProgramFolder() As String
        ProgramFolder = NewFolder()
        ' Copies MCHEUpdate.exe, any file whose name starts with it, and every DLL, so the updater
        ' can run from the new folder.
        For Each Needed As String In Directory.GetFiles(Programs, "MCHEUpdate.exe*").Concat(Directory.GetFiles(Programs, "*.dll"))
            File.Copy(Needed, Path.Combine(ProgramFolder, Path.GetFileName(Needed)))
        Next
        ' The old mche.exe holds "old", so its backup can be recognised afterwards.
        File.WriteAllText(Path.Combine(ProgramFolder, "mche.exe"), "old")
    End Function

    Private Function StartUpdater(ByVal Folder As String) As Process
        ' Runs under mono with shell execute off; the path is quoted in case it holds spaces.
        Return Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Folder, "MCHEUpdate.exe") & """") With {.UseShellExecute = False})
    End Function

    <Theory>
    <InlineData("mche.new")>
    <InlineData("newmche.exe")>
    Public Sub TheNewProgramReplacesTheOldAndStarts(ByVal NewName As String)
        Dim Folder As String = ProgramFolder()
        ' The new program is a script that leaves a started file, showing that the updater
        ' launched it.
        WriteScript(Path.Combine(Folder, NewName), "echo started > """ & Folder & "/started""")

        Dim Updater As Process = StartUpdater(Folder)

        ' Within 60 seconds the updater must exit with 99, the new file must have become mche.exe
        ' and the old one mche.exe.bak.
        Assert.True(Updater.WaitForExit(60000))
        Assert.Equal(99, Updater.ExitCode)
        Assert.False(File.Exists(Path.Combine(Folder, NewName)))
        Assert.Equal("old", File.ReadAllText(Path.Combine(Folder, "mche.exe.bak")))
        Assert.StartsWith("#!/bin/sh", File.ReadAllText(Path.Combine(Folder, "mche.exe")))
        ' The started file is waited for, as the script can still be running after the updater
        ' exits.
        Assert.True(WaitFor(Function() File.Exists(Path.Combine(Folder, "started"))))
    End Sub

    <Fact>
    Public Sub WithNoProgramToReplaceItSaysSoAndLeavesTheFiles()
        Dim Folder As String = ProgramFolder()
        File.Delete(Path.Combine(Folder, "mche.exe"))
        File.WriteAllText(Path.Combine(Folder, "mche.new"), "new")

        Dim Updater As Process = StartUpdater(Folder)
        Try
            ' Polls xdotool for a window titled exactly Error; while it is open the updater has
            ' not exited and no file has been moved.
            Assert.True(WaitFor(Function() Process.Start(New ProcessStartInfo("xdotool", "search --name ""^Error$""") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd() <> "", 60))
            Assert.False(Updater.HasExited)
            Assert.Equal("new", File.ReadAllText(Path.Combine(Folder, "mche.new")))
            Assert.False(File.Exists(Path.Combine(Folder, "mche.exe")))
            Assert.False(File.Exists(Path.Combine(Folder, "mche.exe.bak")))
        Finally
            ' Killed in Finally, so the waiting updater does not outlive the test even when an
            ' assertion fails.
            Updater.Kill()
        End Try
    End Sub

End Class
