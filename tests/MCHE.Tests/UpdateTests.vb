''' <summary>
''' Updates from the update server's stand-in, which .ci/run starts: pyftpdlib on updates.example
''' port 21, serving the folder MCHE_FTP_ROOT.
''' </summary>
Public Class UpdateTests
    Inherits ProgramTest

    ''' <summary>
    ''' The same folder is the remote path given to clsFTP in the login test.
    ''' </summary>
    Const UpdatesPath As String = "/usr/www/docs/updates.example/updates/"
    ''' <summary>
    ''' BaseDirectory ends in a separator, so file names are appended directly.
    ''' </summary>
    ReadOnly Program As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' Files written under this folder are what the FTP server offers, so tests place server files
    ''' with plain writes.
    ''' </summary>
    ReadOnly Server As String = Environment.GetEnvironmentVariable("MCHE_FTP_ROOT") & UpdatesPath

    <Fact>
    Public Sub GetUpdatesBringsNewAndChangedFilesAndSkipsTheRest()
        ' Every name the test may leave in the program folder, deleted in Finally so that later
        ' tests start without them.
        Dim Local As String() = {"new.txt", "changed.txt", "changed.txt.bak", "same.txt", "missing.txt", "badsize.txt", "mche.new", "UpdateLog.txt"}
        File.WriteAllText(Server & "new.txt", "new file")
        File.WriteAllText(Server & "changed.txt", "changed file")
        File.WriteAllText(Program & "changed.txt", "old")
        File.WriteAllText(Program & "same.txt", "same")
        File.WriteAllText(Program & "missing.txt", "kept")
        File.WriteAllText(Program & "badsize.txt", "kept")
        ' Lines alternate name and size. new.txt (8) and changed.txt (12) match their contents and
        ' are fetched. missing.txt has no server file, ../outside.txt leaves the folder, and
        ' badsize's "abc" is no number, so all three are left untouched.
        File.WriteAllText(Server & "updateinfo.txt", String.Join(vbLf, "new.txt", "8", "changed.txt", "12", "same.txt", "4", "missing.txt", "99", "../outside.txt", "5", "badsize.txt", "abc", ""))
        ' Deleted first so that the assertion on None.txt sees only what this run wrote.
        File.Delete(Server & "None.txt")
        Try
            ' The Get Updates click returns only after the download has finished, which lets the
            ' assertions follow at once.
            Click(StartMainWindow().btnUpdates)
            Click(clsFrmUpdate.DefInstance.btnGetUpdates)

            Assert.Equal("new file", File.ReadAllText(Program & "new.txt"))
            Assert.Equal("changed file", File.ReadAllText(Program & "changed.txt"))
            Assert.Equal("old", File.ReadAllText(Program & "changed.txt.bak"))
            Assert.Equal("kept", File.ReadAllText(Program & "missing.txt"))
            Assert.False(File.Exists(Program & "missing.txt.bak"))
            Assert.Equal("kept", File.ReadAllText(Program & "badsize.txt"))
            Assert.False(File.Exists(Program & "../outside.txt"))
            Assert.False(File.Exists(Program & "updateinfo.txt"))
            Assert.StartsWith("&ver=", File.ReadAllText(Server & "None.txt"))
            Assert.Contains("Update process complete.", clsFrmUpdate.DefInstance.ftpStatus.Text)

            ' Again on the same window: a new mche.exe arrives, and the updater that should take it
            ' over, absent from the tests' folder, is reported as a failure.
            File.WriteAllText(Server & "mche.exe", "new program")
            ' 11 is the length of "new program"; the file lands as mche.new instead of replacing
            ' the running program.
            File.WriteAllText(Server & "updateinfo.txt", String.Join(vbLf, "mche.exe", "11", ""))
            Click(clsFrmUpdate.DefInstance.btnGetUpdates)

            Assert.Equal("new program", File.ReadAllText(Program & "mche.new"))
            Assert.StartsWith("Update failed: ", clsFrmUpdate.DefInstance.ftpStatus.Text)
        Finally
            File.Delete(Server & "mche.exe")
            For Each Name As String In Local
                File.Delete(Program & Name)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub CancelStopsUpdatingAndCloseClosesTheWindow()
        Dim Updates As clsFrmUpdate = clsFrmUpdate.DefInstance
        Updates.Show()

        ' Cancel makes ContinueUpdating answer False and shows Get Updates again.
        Click(Updates.btnFtpCancel)
        Assert.False(Updates.ContinueUpdating())
        Assert.True(Updates.btnGetUpdates.Visible)

        Click(Updates.btnFTPClose)
        ' Close disposes the window rather than only hiding it.
        Assert.True(Updates.IsDisposed)
    End Sub

    <Fact>
    Public Sub LoginIsRefusedWithAWrongPassword()
        ' Login answers False on a refused password instead of throwing.
        Assert.True(New clsFTP("updates.example", UpdatesPath, "FTP_USERNAME", "FTP_PASSWORD", 21).Login())
        Assert.False(New clsFTP("updates.example", UpdatesPath, "FTP_USERNAME", "wrong", 21).Login())
    End Sub

End Class
