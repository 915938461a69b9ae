' Walks the user through entering a serial number and activation code, writes both to the
' registry, and judges them with CheckLicense, either for a first activation or for a subscription
' renewal. The load handler records the stored serial and code in OldSN and OldAC, so a failed or
' redundant attempt can write them back. CheckSN decides which buttons, fields and messages are
' shown from the serial's length (17 characters) and the license state. It runs on load and on
' each serial edit while unlicensed. The Renewing, AlreadyActivated and CD flags are set by the
' load and button handlers and decide which branch btnCloseForm_Click takes.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class ActivateForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Lazily created default instance, in the manner of a VB6 form, returned by DefInstance.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As ActivateForm
    ''' <summary>
    ''' True only while DefInstance is constructing a form, so the constructor registers that form
    ''' as the default instance.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Set from the load-time Yes/No question; chooses between the CD and non-CD message pairs.
    ''' </summary>
    Dim CD As Boolean 'Indicates a CD copy
    ''' <summary>
    ''' Set by the Update Subscription button and cleared after a successful renewal; it is never
    ''' reset if the user cancels the browser prompt.
    ''' </summary>
    Dim Renewing As Boolean 'Indicates renewal of subscription
    ''' <summary>
    ''' Serial stored in the registry when the form loaded; written back whenever an attempt must
    ''' not change the stored values.
    ''' </summary>
    Dim OldSN As String
    ''' <summary>
    ''' Activation code stored when the form loaded, restored alongside OldSN.
    ''' </summary>
    Dim OldAC As Double
    ''' <summary>
    ''' Working copy of the comma-separated list of earlier serials; the duplicate scan consumes it
    ''' as it goes.
    ''' </summary>
    Dim OldSNs As String
    Dim DuplicateSN As Boolean
    Dim AlreadyActivated As Boolean
    Dim NewSN As String
    Dim TempSN As String

    'Here are the general constants used for registry access

    Const HKEY_CLASSES_ROOT As Integer = &H80000000
    Const HKEY_CURRENT_USER As Integer = &H80000001
    Const HKEY_LOCAL_MACHINE As Integer = &H80000002
    Const HKEY_USERS As Integer = &H80000003
    Const HKEY_PERFORMANCE_DATA As Integer = &H80000004
    Const HKEY_CURRENT_CONFIG As Integer = &H80000005
    Const HKEY_DYN_DATA As Integer = &H80000006

    ''' <summary>
    ''' Registry key under HKEY_LOCAL_MACHINE that holds the MCHESerial, KeyCode and OldSNs values.
    ''' </summary>
    Const RegSection As String = "SOFTWARE\Evvovan Innovations\MCHE\2005"


    ''' <summary>
    ''' The "1" messages show while the serial is shorter than 17 characters, and the "2" messages
    ''' once it is complete but unlicensed.
    ''' </summary>
    Const NoCDMessage1 = "You may use the MCHE free for 3 scans!" _
            & "  After that, you must 'serialize' your copy by getting a " _
            & "serial number using the button above."
    Const NoCDMessage2 = "Now that you have your Serial Number, enter it in " _
        & "the box above and get your activation code by clicking the 'Get " _
        & "Activation Code' button above."
    Const CDMessage1 = "Find the Serial Number insert in your software package and " _
                    & "enter it in to the box above." & vbCrLf _
                    & vbCrLf _
                    & "The 'Get Activation Code' button will become enabled once you've entered the " _
                    & "entire Serial Number."
    Const CDMessage2 = "Now that your Serial Number is typed in, you must go " _
                & "online and get the activation code for your serial number." _
                & vbCrLf _
                & vbCrLf _
                & "There is NO CHARGE for this code, it is merely required to " _
                & "activate the software."

    Public Sub New()
        MyBase.New()
        ' Only the first qualifying instance becomes the default; later constructions leave it
        ' unchanged.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    ' Outside DefInstance, a form becomes the default only when its type is the
                    ' entry point's declaring type; any exception from this lookup is swallowed.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As ActivateForm
        Get
            ' A disposed default form is replaced, so a closed form can be reopened through
            ' DefInstance.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New ActivateForm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As ActivateForm)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub btnGetAC_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnGetAC.Click
        ' Launches the browser whose path is the default value of its App Paths key, passing the
        ' page URL with GetVars() appended, in a maximized, focused window.
        Shell(GetRegistryValue(HKEY_LOCAL_MACHINE, _
                                 "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\IEXPLORE.EXE", _
                                 "", Nothing) & " www.vendor.example/index.php?page=getac" & GetVars(), AppWinStyle.MaximizedFocus)
    End Sub


    Private Sub btnCloseForm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnCloseForm.Click
        ' The entered serial is stored before validation. Every failure branch after CheckLicense
        ' either restores the old values or zeroes KeyCode.
        SetRegistryValue(HKEY_LOCAL_MACHINE, _
                        RegSection, _
                        "MCHESerial", _
                        txtSerial.Text)
        ' A non-numeric code resets the field to 0 and stops before CheckLicense; the serial
        ' written above stays in the registry.
        If IsNumeric(txtActivateCode.Text) Then
            SetRegistryValue(HKEY_LOCAL_MACHINE, _
                    RegSection, _
                    "KeyCode", _
                    CDbl(txtActivateCode.Text))
        Else
            txtActivateCode.Text = 0
            MsgBox("Your Activation Code MUST be a number!", , "Invalid Activation Code")
            Exit Sub
        End If

        If CheckLicense() Then
            If Renewing Then
                ' Renewing with the same serial counts as a failure; the else branch restores the
                ' old serial and code.
                If OldSN <> txtSerial.Text Then
                    ' If no OldSNs list exists yet, it is seeded with the current old serial, so
                    ' that serial is scanned too.
                    If GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "OldSNs", Nothing) <> "" Then
                        OldSNs = GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "OldSNs", Nothing)
                    Else
                        SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "OldSNs", OldSN)
                        OldSNs = OldSN
                    End If
                    NewSN = txtSerial.Text
                    DuplicateSN = False

                    ' The list is read as 17-character serials separated by single commas. For
                    ' example, with "A...A,B...B" (35 characters), the left 17 are compared,
                    ' Right(35-18) keeps the second serial, and Right(0) after it empties the
                    ' string and ends the loop.
                    Do While Len(OldSNs) >= 17
                        TempSN = VB.Left(OldSNs, 17)
                        If TempSN = NewSN Then
                            DuplicateSN = True
                        End If
                        If Len(OldSNs) > 17 Then
                            OldSNs = VB.Right(OldSNs, Len(OldSNs) - 18)
                        Else
                            OldSNs = VB.Right(OldSNs, Len(OldSNs) - 17)
                        End If
                    Loop
                    If Not DuplicateSN Then
                        ' The list is read again because the scan above consumed OldSNs; the old
                        ' serial is then appended with a comma separator.
                        OldSNs = GetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "OldSNs", Nothing)
                        SetRegistryValue(HKEY_LOCAL_MACHINE, _
                                            RegSection, _
                                            "OldSNs", _
                                            OldSNs & "," & OldSN)
                        SetRegistryValue(HKEY_LOCAL_MACHINE, _
                                        RegSection, _
                                        "KeyCode", _
                                        txtActivateCode.Text)
                        SetRegistryValue(HKEY_LOCAL_MACHINE, _
                                    RegSection, _
                                    "MCHESerial", _
                                    txtSerial.Text)
                        RenewMCHESubDate()
                        Me.Close()
                        MsgBox("Update Subscription Renewal Successful!", , "Thank you!")
                        SendInfoFile()
                        Renewing = False
                    Else
                        MsgBox("Subcription renewal failed." & vbCrLf & vbCrLf & "Please try again.", , "Error")
                    End If
                Else
                    SetRegistryValue(HKEY_LOCAL_MACHINE, _
                                        RegSection, _
                                        "MCHESerial", _
                                        OldSN)
                    ' CInt rounds OldAC to an Integer, and a stored code outside Integer range
                    ' would raise an overflow here.
                    SetRegistryValue(HKEY_LOCAL_MACHINE, _
                                            RegSection, _
                                            "KeyCode", _
                                            CInt(OldAC))
                    MsgBox("Subscription renewal failed.  You are using the same " _
                        & "serial number.  Please check the Serial Number and try again.", , "Error")
                End If
            Else
                ' A first activation records the subscription start and sends the info file.
                ' Re-entering codes on an activated copy instead writes back the values from load
                ' time.
                If Not AlreadyActivated Then
                    SetMCHESubDate()
                    MsgBox("You have successfully activated your copy of the Maintenance" _
                    & " Checkup Home Edition!" & vbCrLf & vbCrLf & "Thank you!", , "Activation Successful!")
                    SendInfoFile()
                Else
                    SetRegistryValue(HKEY_LOCAL_MACHINE, _
                                            RegSection, _
                                            "MCHESerial", _
                                            OldSN)
                    SetRegistryValue(HKEY_LOCAL_MACHINE, _
                                            RegSection, _
                                            "KeyCode", _
                                            CInt(OldAC))
                End If
                Me.Close()
            End If
        Else

            ' A failed check zeroes KeyCode; the renewal and already-activated branches then write
            ' the old values back over it.
            SetRegistryValue(HKEY_LOCAL_MACHINE, _
                                RegSection, _
                                "KeyCode", _
                                0)
            If Renewing Then
                SetRegistryValue(HKEY_LOCAL_MACHINE, _
                                RegSection, _
                                "KeyCode", _
                                OldAC)
                SetRegistryValue(HKEY_LOCAL_MACHINE, _
                                RegSection, _
                                "MCHESerial", _
                                OldSN)

                MsgBox("Renewal of subscription failed.  The codes you entered are " _
                         & "invalid.  Please check them and try again.", , "Error")
            Else
                If AlreadyActivated Then
                    SetRegistryValue(HKEY_LOCAL_MACHINE, _
                                        RegSection, _
                                        "MCHESerial", _
                                        OldSN)
                    SetRegistryValue(HKEY_LOCAL_MACHINE, _
                                            RegSection, _
                                            "KeyCode", _
                                            CInt(OldAC))
                    Me.Close()
                End If
                ' The invalid-code notice appears only for a first activation; the other failure
                ' paths have already shown their own message or closed the form.
                If Not Renewing And Not AlreadyActivated Then
                    MsgBox("The Serial Number and Activation Codes you entered are " _
                 & "not valid.  Please try again." _
                 & vbCrLf & vbCrLf & "NOTICE: Your activation code may have changed!  Please click on " _
                 & Chr(34) & "Get Activation Code" & Chr(34) & " to visit the MCHE website and verify your codes" _
                 & " are correct!")
                End If
            End If
        End If
    End Sub


    Private Sub btnGetSN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnGetSN.Click
        Shell(GetRegistryValue(HKEY_LOCAL_MACHINE, _
                                 "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\IEXPLORE.EXE", _
                                 "", Nothing) & " www.vendor.example/index.php?page=getsn" & GetVars(), AppWinStyle.MaximizedFocus)
    End Sub


    Private Sub btnUpdateSubscription_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnUpdateSubscription.Click
        ' The flag is set before the prompt, so the next Close-button press is treated as a
        ' renewal even if the user cancels.
        Renewing = True
        If MsgBox("To update your subscription, you must be connected to the Internet." & vbCrLf & _
                    "Click the OK button below to proceed to the online renewal system, " & _
                    "or click Cancel to close this screen.", MsgBoxStyle.OKCancel, "Important!") = MsgBoxResult.Ok Then
            ' Process.Start hands the address to the shell rather than to an explicit browser
            ' path, unlike the other buttons.
            System.Diagnostics.Process.Start("www.vendor.example/index.php?page=renew" & GetVars())
        End If
        txtSerial.Focus()
    End Sub

    Private Sub ActivateForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim newForm As New ActivateForm
        ' Four buttons share one slot at (293, 4), sized 150×39; CheckSN makes only the relevant
        ' one visible.
        btnGetSN.Left = 293
        btnGetSN.Top = 4
        btnGetSN.Width = 150
        btnGetSN.Height = 39

        btnGetAC.Left = 293
        btnGetAC.Top = 4
        btnGetAC.Width = 150
        btnGetAC.Height = 39

        btnGrGetAC.Left = 293
        btnGrGetAC.Top = 4
        btnGrGetAC.Width = 150
        btnGrGetAC.Height = 39

        btnUpdateSubscription.Top = 4
        btnUpdateSubscription.Left = 293
        btnUpdateSubscription.Width = 150
        btnUpdateSubscription.Height = 39
        btnCloseForm.Visible = True
        btnCloseForm.Enabled = True
        btnGrActivateNow.Visible = False
        btnGrActivateNow.Enabled = False
        GetMCHESerial()
        GetMCHERegCode()
        btnGetAC.Visible = False
        btnGetAC.Enabled = False
        ' The snapshot of the pre-existing serial and code that the Close handler restores after a
        ' failed or redundant attempt.
        OldSN = GetMCHESerial()
        OldAC = GetMCHERegCode()

        ' The CD question is asked only when unlicensed; a licensed copy keeps CD False and marks
        ' itself already activated.
        If Not CheckLicense() Then
            AlreadyActivated = False
            If MsgBox("Did you purchase this product on CD?", MsgBoxStyle.YesNo, "Question:") = MsgBoxResult.Yes Then
                CD = True
            Else
                CD = False
            End If
        Else
            AlreadyActivated = True
        End If

        ' Assigning txtSerial.Text raises TextChanged, which already runs CheckSN when unlicensed.
        ' The explicit call below also covers the licensed case.
        txtSerial.Text = GetRegistryValue(HKEY_LOCAL_MACHINE, _
                                            RegSection, _
                                            "MCHESerial", Nothing)
        txtActivateCode.Text = GetRegistryValue(HKEY_LOCAL_MACHINE, _
                                    RegSection, _
                                    "KeyCode", Nothing)
        CheckSN()
    End Sub


    Private Sub txtSerial_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSerial.TextChanged
        ' The layout is re-evaluated on each edit only while unlicensed, so a licensed form keeps
        ' its status layout.
        If Not CheckLicense() Then CheckSN()
    End Sub
    ''' <summary>
    ''' Returns True when the serial has exactly 17 characters, and sets the visible controls and
    ''' main message to match the license state.
    ''' </summary>
    Function CheckSN() As Boolean
        If Len(txtSerial.Text) = 17 Then
            btnGetSN.Visible = False
            btnGetSN.Enabled = False
            lblAC.Visible = True
            txtActivateCode.Visible = True
            txtActivateCode.Enabled = True
            If CheckLicense() Then
                AlreadyActivated = True
                btnGrGetAC.Visible = False
                btnGetSN.Visible = False
                btnGetAC.Visible = False
                btnUpdateSubscription.Visible = False
                btnGetSN.Enabled = False
                btnGetAC.Enabled = False
                btnUpdateSubscription.Enabled = False
                Dim VarDaysActive As Integer
                ' With no stored subscription date, VarDaysActive stays 0 and the label reports
                ' 366 days remaining.
                If GetMCHESubDate() <> "" Then
                    VarDaysActive = DateDiff(DateInterval.Day, _
                                    CDate(GetMCHESubDate()), Today)
                End If
                ' The subscription lasts 366 days from the stored date. For example, a date 100
                ' days ago shows 266 days remaining, while 367 days or more switches to the
                ' expired message with the Update Subscription button.
                If VarDaysActive <= 366 Then
                    mainLabel.Text = "Your software is active and your update " _
                    & "subscription has " & (366 - VarDaysActive) & " days remaining." & vbCrLf & vbCrLf _
                    & "You will be notified when your update subscription " _
                    & "expires, and will be given the opportunity to renew at that time."
                    txtActivateCode.Visible = False
                    txtActivateCode.Enabled = False
                    txtSerial.Visible = False
                    txtSerial.Enabled = False
                    lblAC.Visible = False
                    lblSN.Visible = False
                    btnGrActivateNow.Enabled = True
                    btnGrActivateNow.Visible = True
                    btnGrActivateNow.BringToFront()
                    btnCloseForm.Visible = False
                    btnCloseForm.Enabled = False
                    btnCloseForm.SendToBack()
                Else
                    mainLabel.Text = "Your update subscription has expired.  To get " _
                & "future updates you must renew your subscription." & vbCrLf _
                & "Please click the " & Chr(34) & "Update Subscription" & Chr(34) & " button above to do so."
                    btnUpdateSubscription.Enabled = True
                    btnUpdateSubscription.Visible = True
                End If
            Else

                btnGrGetAC.Visible = False
                btnGetSN.Visible = False
                btnGetSN.Enabled = False
                btnGetAC.Enabled = True
                btnGetAC.Visible = True

                ' A complete serial is saved as soon as it is typed, before any activation code is
                ' entered.
                SetRegistryValue(HKEY_LOCAL_MACHINE, _
                            RegSection, _
                            "MCHESerial", _
                            txtSerial.Text)

                If CD Then
                    mainLabel.Text = CDMessage2
                Else
                    mainLabel.Text = NoCDMessage2
                End If
            End If
            CheckSN = True
        Else
            ' When the serial is incomplete, CD buyers get btnGrGetAC and the insert instructions.
            ' Others get the Get Serial Number button, because they must obtain a serial online.
            If CD Then
                btnGetSN.Visible = False
                btnGetSN.Enabled = False
                btnGrGetAC.Visible = True
                mainLabel.Text = CDMessage1
            Else
                btnGetSN.Visible = True
                btnGetSN.Enabled = True
                btnGrGetAC.Visible = False
                mainLabel.Text = NoCDMessage1
            End If
            CheckSN = False
        End If
    End Function
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Opens the activation help page through the same App Paths browser launch as the other
        ' web buttons.
        Shell(GetRegistryValue(HKEY_LOCAL_MACHINE, _
                                         "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\IEXPLORE.EXE", _
                                         "", Nothing) & " www.vendor.example/index.php?page=activatehelp" & GetVars(), AppWinStyle.MaximizedFocus)
    End Sub
End Class
