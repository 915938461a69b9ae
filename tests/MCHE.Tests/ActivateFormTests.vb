''' <summary>
''' The activation window. No valid serial and code is ever used here: activation is tried only
''' behind the licence check, which must refuse it.
''' </summary>
Public Class ActivateFormTests
    Inherits ProgramTest

    ''' <summary>
    ''' Must match MCHEForm's RegSection, since the tests seed and read the values the program keeps
    ''' there.
    ''' </summary>
    Const RegSection As String = "SOFTWARE\Evvovan Innovations\MCHE\2005"

    ''' <summary>
    ''' The window as the main window opens it; its question about a CD is answered.
    ''' </summary>
    Private Function OpenActivation() As ActivateForm
        AnswerDialogs(Sub() ActivateForm.DefInstance.Show())
        Return ActivateForm.DefInstance
    End Function

    <Fact>
    Public Sub AWrongPairAndACodeThatIsNoNumberAreRefused()
        ' KeyCode starts at 4321, so the two cases below can show whether a refused code leaves it
        ' alone or overwrites it.
        Registry.LocalMachine.CreateSubKey(RegSection).SetValue("KeyCode", 4321)
        Dim Activation As ActivateForm = OpenActivation()
        Activation.txtSerial.Text = "ABCDE-FGHIJ-KLMNO"

        ' A code that is no number brings one message box titled Invalid Activation Code, resets
        ' the box to "0" and leaves KeyCode at 4321.
        Activation.txtActivateCode.Text = "abc"
        Assert.Equal({"MessageBoxForm: Invalid Activation Code"}, AnswerDialogs(Sub() Click(Activation.btnCloseForm)))
        Assert.Equal("0", Activation.txtActivateCode.Text)
        Assert.Equal(4321, Registry.LocalMachine.OpenSubKey(RegSection).GetValue("KeyCode"))

        ' A numeric code that does not fit this serial still brings one dialog and sets KeyCode to
        ' 0, yet the licence check stays false and the window stays open.
        Activation.txtActivateCode.Text = "12345"
        Assert.Single(AnswerDialogs(Sub() Click(Activation.btnCloseForm)))
        Assert.Equal(0, Registry.LocalMachine.OpenSubKey(RegSection).GetValue("KeyCode"))
        Assert.False(setctrl.CheckLicense())
        Assert.False(Activation.IsDisposed)
    End Sub

    <Fact>
    Public Sub AFullSerialOpensTheCodeBox()
        Dim Activation As ActivateForm = OpenActivation()
        Assert.False(Activation.txtActivateCode.Visible)

        ' Only setting Text, with no click, must show the code box and its button and store the
        ' serial under MCHESerial.
        Activation.txtSerial.Text = "ABCDE-FGHIJ-KLMNO"

        Assert.True(Activation.txtActivateCode.Visible)
        Assert.True(Activation.btnGetAC.Visible)
        Assert.Equal("ABCDE-FGHIJ-KLMNO", Registry.LocalMachine.OpenSubKey(RegSection).GetValue("MCHESerial"))
    End Sub

    <Fact>
    Public Sub GetSerialOpensItsPageWithThisInstallsDetails()
        Dim Browser As String = Path.Combine(NewFolder(), "browser.sh")
        WriteScript(Browser, "echo ""$@"" > """ & Browser & ".out""")
        ' The browser's App Paths entry points at a script that writes its arguments to a .out
        ' file beside it.
        Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\IEXPLORE.EXE").SetValue("", Browser)

        Click(OpenActivation().btnGetSN)

        Assert.True(WaitFor(Function() File.Exists(Browser & ".out")))
        Assert.Contains("page=getsn&ver=", File.ReadAllText(Browser & ".out"))
        ' No serial is stored in this test, so the details carry SN=None.
        Assert.Contains("&SN=None&", File.ReadAllText(Browser & ".out"))
    End Sub

End Class
