' Declares the check boxes, text boxes and picture boxes of the form, each as a public WithEvents
' field, so methods of the class can handle their events with Handles clauses and any code holding
' the form can read or change them directly. The fields hold only references and stay Nothing
' until control instances are assigned, so touching one earlier raises a NullReferenceException.
' Option Strict Off permits late binding and implicit narrowing conversions in this file.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.Compatibility
Imports System.Management
Imports System.Drawing.Drawing2D


Partial Friend Class MCHEForm
    Inherits System.Windows.Forms.Form
	''' <summary>
	''' Assigning a new control to a WithEvents field moves any Handles subscriptions from the old
	''' instance to the new one, so replacing a control at run time keeps its handlers attached.
	''' </summary>
	Public WithEvents chkClearINetHistory As System.Windows.Forms.CheckBox
	Public WithEvents Picture33 As System.Windows.Forms.PictureBox
	Public WithEvents Text10 As System.Windows.Forms.TextBox
	Public WithEvents Text11 As System.Windows.Forms.TextBox
	Public WithEvents Text9 As System.Windows.Forms.TextBox
	Public WithEvents Text8 As System.Windows.Forms.TextBox
	Public WithEvents Text7 As System.Windows.Forms.TextBox
	Public WithEvents Text6 As System.Windows.Forms.TextBox
	Public WithEvents txtSpywareRegKeys As System.Windows.Forms.TextBox
	Public WithEvents txtSpywareFiles As System.Windows.Forms.TextBox
	Public WithEvents Picture13 As System.Windows.Forms.PictureBox
	Public WithEvents Picture8 As System.Windows.Forms.PictureBox
	Public WithEvents Picture7 As System.Windows.Forms.PictureBox
	Public WithEvents Picture5 As System.Windows.Forms.PictureBox
	Public WithEvents Picture4 As System.Windows.Forms.PictureBox
	Public WithEvents Picture3 As System.Windows.Forms.PictureBox
	Public WithEvents Picture2 As System.Windows.Forms.PictureBox
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents txtInfo As System.Windows.Forms.TextBox
	Public WithEvents txtStatus2 As System.Windows.Forms.TextBox
	Public WithEvents txtSysInfoOS As System.Windows.Forms.TextBox
	Public WithEvents HDSpaceCleaned As System.Windows.Forms.TextBox
	Public WithEvents SysInfoHDFree As System.Windows.Forms.TextBox
	Public WithEvents SysInfoHDPF As System.Windows.Forms.TextBox
	Public WithEvents SysInfoRAM As System.Windows.Forms.TextBox
	Public WithEvents SysInfoHD As System.Windows.Forms.TextBox
	Public WithEvents SysInfoHDUsed As System.Windows.Forms.TextBox
	Public WithEvents txtMainStatus As System.Windows.Forms.TextBox
	Public WithEvents btnHelp As System.Windows.Forms.PictureBox
	''' <summary>
	''' These button fields are PictureBox controls, not Buttons, so they take no keyboard focus or
	''' Enter activation and act only through mouse events such as Click.
	''' </summary>
	Public WithEvents btnRunMC As System.Windows.Forms.PictureBox
	Public WithEvents btnRegister As System.Windows.Forms.PictureBox
	Public WithEvents btnShowAdvanced As System.Windows.Forms.PictureBox
	Public WithEvents btnOnlineResources As System.Windows.Forms.PictureBox
	Public WithEvents btnSIHomePage As System.Windows.Forms.PictureBox
	Public WithEvents imgBanner As System.Windows.Forms.PictureBox
	Public WithEvents chkRemoveSpyware As System.Windows.Forms.CheckBox
	Public WithEvents chkBlockSpyware As System.Windows.Forms.CheckBox
	Public WithEvents txtSpywareProcesses As System.Windows.Forms.TextBox
	Public WithEvents txtSpywareRegVals As System.Windows.Forms.TextBox
	Public WithEvents txtSpywareFolders As System.Windows.Forms.TextBox
	Public WithEvents chkClearRecent As System.Windows.Forms.CheckBox
	Public WithEvents chkClearTypedURLs As System.Windows.Forms.CheckBox
	Public WithEvents ctClearRecent As System.Windows.Forms.TextBox
	Public WithEvents ctClearTypedURLs As System.Windows.Forms.TextBox
	Public WithEvents txtFilesDeleted As System.Windows.Forms.TextBox
	Public WithEvents txtFontFiles As System.Windows.Forms.TextBox
	Public WithEvents txtClnUninstall As System.Windows.Forms.TextBox
	Public WithEvents txtDelCookies As System.Windows.Forms.TextBox
	Public WithEvents txtTempINet As System.Windows.Forms.TextBox
    Public WithEvents chkFontFiles As System.Windows.Forms.CheckBox
    Public WithEvents chkClnUninstall As System.Windows.Forms.CheckBox
    Public WithEvents chkDelCookies As System.Windows.Forms.CheckBox
    Public WithEvents chkTempINet As System.Windows.Forms.CheckBox
    Public WithEvents ctDeletedActiveX As System.Windows.Forms.TextBox
    Public WithEvents ctDeletedUninstalls As System.Windows.Forms.TextBox
    Public WithEvents ctDeletedFontEntries As System.Windows.Forms.TextBox
    Public WithEvents ctDeletedAppPaths As System.Windows.Forms.TextBox
    Public WithEvents chkCLSIDs As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Being Public, these check boxes can have their Checked state set by code outside the form as
    ''' well as by the user.
    ''' </summary>
    Public WithEvents chkScanRegUninstall As System.Windows.Forms.CheckBox
    End Class
