' The main window of the checkup tool. On load it reads the saved settings and system details,
' fills in the OS name and RAM, and gathers the visible controls between Line1 and Line2 into
' AdvancedArea, which starts hidden. Each option checkbox hands itself and a setting name to
' ChkState. The run button checks the licence or free-use count, clears the Stop value under
' RegSection, runs ScanRegistry and then ScanHardDrive while the progress controls show, and
' restores the buttons afterward. The stop button sets that same Stop value to 1. DefInstance
' gives the form a single shared default instance, as VB6 forms had.
Option Strict Off
Option Explicit On
Imports System.Security.Permissions
Imports System.ComponentModel
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class MCHEForm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Registry key under HKEY_LOCAL_MACHINE that holds the Stop value, which the run and stop
	''' buttons write.
	''' </summary>
	Private Const RegSection As String = "SOFTWARE\Evvovan Innovations\MCHE\2005"
	
	''' <summary>
	''' These are the Win32 predefined root-key handles. As Integer literals they are negative:
	''' &amp;H80000000 is -2147483648 and &amp;H80000002 is -2147483646. This file passes only
	''' HKEY_LOCAL_MACHINE.
	''' </summary>
	Const HKEY_CLASSES_ROOT As Integer = &H80000000
	Const HKEY_CURRENT_USER As Integer = &H80000001
	Const HKEY_LOCAL_MACHINE As Integer = &H80000002
	Const HKEY_USERS As Integer = &H80000003
	Const HKEY_PERFORMANCE_DATA As Integer = &H80000004
	Const HKEY_CURRENT_CONFIG As Integer = &H80000005
	Const HKEY_DYN_DATA As Integer = &H80000006
	
	Private IsNT As Object
	
	Private result As Object
	Private status As Object
	
	Public AskToUpdate As Boolean = True
	
#Region "Windows Form Designer generated code "
	''' <summary>
	''' m_vb6FormDefInstance holds the shared default form. m_InitializingDefInstance is True only
	''' while the DefInstance getter is constructing one, so the constructor knows to adopt that
	''' object.
	''' </summary>
	Private Shared m_vb6FormDefInstance As MCHEForm
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' The getter builds the form on first use. It also builds a new one when the previous form was
	''' disposed, for example after it was closed, so callers never get a disposed form back.
	''' </summary>
	Public Shared Property DefInstance() As MCHEForm
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New MCHEForm()
				m_InitializingDefInstance = False
			End If
			' Assigning to the property name sets the getter's return value.
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As MCHEForm)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	''' <summary>
	''' If no default instance exists yet, the constructor adopts Me in two cases: when DefInstance
	''' is creating it, or when this class declares the assembly's entry point. The Catch swallows
	''' failures such as EntryPoint being Nothing, in which case the instance is simply not adopted.
	''' </summary>
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try 
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Managed components are released only on an explicit Dispose. The finalizer path passes
		' False and skips them.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _picInfoBox_8 As System.Windows.Forms.PictureBox
	Public WithEvents _picInfoBox_7 As System.Windows.Forms.PictureBox
	Public WithEvents _picInfoBox_6 As System.Windows.Forms.PictureBox
	Public WithEvents _picInfoBox_5 As System.Windows.Forms.PictureBox
	Public WithEvents _picInfoBox_4 As System.Windows.Forms.PictureBox
	Public WithEvents _picInfoBox_3 As System.Windows.Forms.PictureBox
	Public WithEvents _picInfoBox_2 As System.Windows.Forms.PictureBox
	Public WithEvents _picInfoBox_1 As System.Windows.Forms.PictureBox
	Public WithEvents _picInfoBox_0 As System.Windows.Forms.PictureBox
	''' <summary>
	''' lblOverallProgress, lblTaskProgress and btnViewLog are PictureBoxes despite their names.
	''' </summary>
	Public WithEvents lblOverallProgress As System.Windows.Forms.PictureBox
	Public WithEvents lblTaskProgress As System.Windows.Forms.PictureBox
	Public WithEvents txtStatus3 As System.Windows.Forms.TextBox
	Public WithEvents Picture35 As System.Windows.Forms.PictureBox
	Public WithEvents btnViewLog As System.Windows.Forms.PictureBox
	Public WithEvents chkRunOnce As System.Windows.Forms.CheckBox
	Public WithEvents chkEmptyRecycleBin As System.Windows.Forms.CheckBox
	Public WithEvents ctEmptyRecycleBin As System.Windows.Forms.TextBox
	Public WithEvents ctClearInetHistory As System.Windows.Forms.TextBox
#End Region 
	
	''' <summary>
	''' The options, labels and counters between Line1 and Line2 that the designer shows.
	''' </summary>
	Private AdvancedArea As New List(Of Control)
	
	''' <summary>
	''' Settings, path variables and drive info are loaded before any control is shown or collected.
	''' </summary>
	Private Sub MCHEForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		GetMCHESettings()
		GetPathVars()
		GetHDInfo()
		Dim Computer As New Microsoft.VisualBasic.Devices.ComputerInfo
		txtSysInfoOS.Text = Computer.OSFullName
		' TotalPhysicalMemory is in bytes, and the two divisions give megabytes. For example,
		' 4294967296 bytes becomes 4096, shown as "4,096" with no decimals.
		SysInfoRAM.Text = VB6.Format(Computer.TotalPhysicalMemory / 1024 / 1024, "###,###,##0")
		' These two are hidden before the loop below. The loop only collects visible controls, so
		' they stay out of AdvancedArea, and ShowAdvanced(True) cannot reveal them.
		imgPleaseWait.Visible = False
		btnStopCheckup.Visible = False
		' Only the form's direct controls are checked, not controls nested in containers. The test
		' is strict, so Line1 and Line2 themselves, and any control whose Top equals either line,
		' stay out.
		For Each Item As Control In Controls
			If Item.Top > Line1.Top And Item.Top < Line2.Top And Item.Visible Then AdvancedArea.Add(Item)
		Next
		' The form opens in the compact view, with every collected control hidden.
		ShowAdvanced(False)
	End Sub
	
	''' <summary>
	''' Each checkbox handler passes its checkbox and a fixed setting name to ChkState. The names do
	''' not follow the control names; for example, chkBlockSpyware maps to "Immunize" and
	''' chkRemoveSpyware to "SpywareScan".
	''' </summary>
	Private Sub chkScanRegAppPaths_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkScanRegAppPaths.Click
		ChkState(chkScanRegAppPaths, "ScanAppPaths")
	End Sub
	
	Private Sub chkScanRegFonts_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkScanRegFonts.Click
		ChkState(chkScanRegFonts, "ScanFontEntries")
	End Sub
	
	Private Sub chkScanRegUninstall_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkScanRegUninstall.Click
		ChkState(chkScanRegUninstall, "ScanUninstalls")
	End Sub
	
	Private Sub chkCLSIDs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCLSIDs.Click
		ChkState(chkCLSIDs, "ScanActiveX")
	End Sub
	
	Private Sub chkClearRecent_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkClearRecent.Click
		ChkState(chkClearRecent, "ClearRecentFiles")
	End Sub
	
	Private Sub chkClearINetHistory_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkClearINetHistory.Click
		ChkState(chkClearINetHistory, "ClearHistory")
	End Sub
	
	Private Sub chkClnTemp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkClnTemp.Click
		ChkState(chkClnTemp, "CleanTempFiles")
	End Sub
	
	Private Sub chkDelCookies_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDelCookies.Click
		ChkState(chkDelCookies, "CleanCookies")
	End Sub
	
	Private Sub chkClnUninstall_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkClnUninstall.Click
		ChkState(chkClnUninstall, "CleanPatchUninstalls")
	End Sub
	
	Private Sub chkFontFiles_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkFontFiles.Click
		ChkState(chkFontFiles, "RegisterFonts")
	End Sub
	
	Private Sub chkTempINet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTempINet.Click
		ChkState(chkTempINet, "CleanTempInetFiles")
	End Sub
	
	Private Sub chkBlockSpyware_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkBlockSpyware.Click
		ChkState(chkBlockSpyware, "Immunize")
	End Sub
	
	Private Sub chkRemoveSpyware_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkRemoveSpyware.Click
		ChkState(chkRemoveSpyware, "SpywareScan")
	End Sub
	
	Private Sub chkClearTypedURLs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkClearTypedURLs.Click
		ChkState(chkClearTypedURLs, "ClearURLs")
	End Sub
	
	Private Sub chkEmptyRecycleBin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkEmptyRecycleBin.Click
		ChkState(chkEmptyRecycleBin, "EmptyRecycleBin")
	End Sub
	
	''' <summary>
	''' While checked, Windows starts mche.exe once at its next start.
	''' </summary>
	Private Sub chkRunOnce_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkRunOnce.Click
		' The executable path is Get_App_Path() followed directly by "mche.exe", so that path must
		' end with a separator. Unchecking removes the value under the same name.
		If chkRunOnce.CheckState = CheckState.Checked Then
			SetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce", "MCHE", Get_App_Path() & "mche.exe")
		Else
			DeleteRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce", "MCHE")
		End If
	End Sub
	
	''' <summary>
	''' Without a licence, only the free scans run; once they are used, the activation window opens
	''' instead.
	''' </summary>
	Private Sub btnRunMC_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnRunMC.Click
		' Mono leaves the mouse captured by the clicked PictureBox while this handler runs the
		' checkup, which would take the Stop click (and any other) for itself.
		btnRunMC.Capture = False
		' A licensed copy skips the usage check entirely. An unlicensed copy whose CheckUsage
		' returns False gets the message and the modal activation window, and no scan runs.
		If Not CheckLicense() Then
			If Not CheckUsage() Then
				MsgBox("You have used your 3 free scans.  Please activate MCHE to run more checkups.", , "Activation required")
				ActivateForm.DefInstance.ShowDialog()
				Exit Sub
			End If
			' The use count goes up before the scans start, so a checkup that is stopped early
			' still counts.
			IncrUseCount()
		End If
		' Stop is reset first. Otherwise a 1 left from an earlier stop would end the new checkup
		' at its first check.
		SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "Stop", 0)
		txtInfo.Text = ""
		' Both scans run on this handler's thread between the two ShowCheckup calls, in the order
		' registry, then hard drive.
		ShowCheckup(True)
		MCHELog("Checkup started " & Now)
		ScanRegistry()
		ScanHardDrive()
		MCHELog("Checkup ended " & Now)
		ShowCheckup(False)
	End Sub
	
	''' <summary>
	''' Keepgoing reads Stop, so the scans end at their next check.
	''' </summary>
	Private Sub btnStopCheckup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnStopCheckup.Click
		SetRegistryValue(HKEY_LOCAL_MACHINE, RegSection, "Stop", 1)
	End Sub
	
	''' <summary>
	''' Both bars are reset to 0 when a checkup starts and again when it ends, so the next run
	''' begins from empty. The Running flag swaps Run and Stop so only one of them is visible.
	''' </summary>
	Private Sub ShowCheckup(ByVal Running As Boolean)
		btnRunMC.Visible = Not Running
		btnStopCheckup.Visible = Running
		barProgress.Value = 0
		barProgressMain.Value = 0
		barProgress.Visible = Running
		barProgressMain.Visible = Running
		lblTaskProgress.Visible = Running
		lblOverallProgress.Visible = Running
	End Sub
	
	Private Sub btnViewLog_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnViewLog.Click
		' Mono's shell-execute hands a document to no viewer, so there the freedesktop opener is
		' called by name.
		If Environment.OSVersion.Platform = PlatformID.Unix Then
			Process.Start("xdg-open", Get_App_Path() & "MCHElog.txt")
		Else
			Process.Start(Get_App_Path() & "MCHElog.txt")
		End If
	End Sub
	
	Private Sub btnHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnHelp.Click
		OpenVendorPage("help")
	End Sub
	
	Private Sub btnOnlineResources_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnOnlineResources.Click
		OpenVendorPage("resources")
	End Sub
	
	Private Sub btnSIHomePage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSIHomePage.Click
		OpenVendorPage("home")
	End Sub
	
	''' <summary>
	''' The page opens in the browser named by its App Paths key, as ActivateForm opens its pages.
	''' </summary>
	Private Sub OpenVendorPage(ByVal Page As String)
		' The browser path is the default value of the IEXPLORE.EXE App Paths key. Page becomes
		' the page query value, and GetVars() output is appended right after it with no separator.
		Shell(GetRegistryValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\IEXPLORE.EXE", "", Nothing) & " www.vendor.example/index.php?page=" & Page & GetVars(), AppWinStyle.MaximizedFocus)
	End Sub
	
	Private Sub btnRegister_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnRegister.Click
		' The activation window is modal, so this window waits until it closes.
		ActivateForm.DefInstance.ShowDialog()
	End Sub
	
	Private Sub btnUpdates_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnUpdates.Click
		' The update window opens modeless, so the main form stays usable while it is open.
		clsFrmUpdate.DefInstance.Show()
	End Sub
	
	Private Sub btnShowAdvanced_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnShowAdvanced.Click
		ShowAdvanced(True)
	End Sub
	
	Private Sub btnHideAdvanced_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnHideAdvanced.Click
		ShowAdvanced(False)
	End Sub
	
	''' <summary>
	''' Only the controls gathered at load are toggled. The show and hide buttons are set opposite
	''' each other, so exactly one of them is visible.
	''' </summary>
	Private Sub ShowAdvanced(ByVal Show As Boolean)
		For Each Item As Control In AdvancedArea
			Item.Visible = Show
		Next
		btnShowAdvanced.Visible = Not Show
		btnHideAdvanced.Visible = Show
	End Sub
End Class
