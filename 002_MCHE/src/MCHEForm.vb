Option Strict Off
Option Explicit On
Imports System.Security.Permissions
Imports System.ComponentModel
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class MCHEForm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Registry subkey under which this form keeps its settings. Changing it means settings already
	''' saved under the old path are no longer read.
	''' </summary>
	Private Const RegSection As String = "SOFTWARE\Evvovan Innovations\MCHE\2005"
	
	''' <summary>
	''' Predefined Win32 root key handles. Written as hex Integer literals, they keep the exact
	''' 32-bit pattern the registry API expects, even though the Integer value is negative:
	''' &amp;H80000000 is -2147483648.
	''' </summary>
	Const HKEY_CLASSES_ROOT As Integer = &H80000000
	Const HKEY_CURRENT_USER As Integer = &H80000001
	Const HKEY_LOCAL_MACHINE As Integer = &H80000002
	Const HKEY_USERS As Integer = &H80000003
	Const HKEY_PERFORMANCE_DATA As Integer = &H80000004
	Const HKEY_CURRENT_CONFIG As Integer = &H80000005
	Const HKEY_DYN_DATA As Integer = &H80000006
	
	''' <summary>
	''' Typed as Object, so any use of it is late bound under Option Strict Off and is only checked
	''' at run time.
	''' </summary>
	Private IsNT As Object
	
	Private result As Object
	Private status As Object
	
	''' <summary>
	''' Starts as True, so unless something clears it first, the update prompt is on.
	''' </summary>
	Public AskToUpdate As Boolean = True
	
#Region "Windows Form Designer generated code "
	''' <summary>
	''' Emulates the form's VB6 default instance. Only the first qualifying instance is stored, and
	''' nothing shown here ever clears it.
	''' </summary>
	Private Shared m_vb6FormDefInstance As MCHEForm
	Private Shared m_InitializingDefInstance As Boolean
	Public Sub New()
		MyBase.New()
		' Once a default instance exists, later instances leave it alone and just build their
		' controls.
		If m_vb6FormDefInstance Is Nothing Then
			' The flag is set while the default instance itself is being created, so the instance
			' under construction takes that role without the entry-point check.
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' EntryPoint can be Nothing when there is no entry method, for example when the
				' assembly is loaded as a library. The empty Catch then swallows the error, and no
				' default instance is set.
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
		' Disposing is False when called from finalization. Managed components must not be touched
		' then, because they may already be finalized.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base class is always disposed, whichever path the flag takes, so its window handle
		' and controls are released.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' The _0 to _8 suffixes follow the VB6 control-array naming that picInfoBox uses. Keep the
	''' numbers in step with the indexes expected for that array.
	''' </summary>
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
	''' Declared as a PictureBox despite the lbl prefix, so it is drawn on rather than given Text.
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
End Class
