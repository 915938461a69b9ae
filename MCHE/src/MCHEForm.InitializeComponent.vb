Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class MCHEForm
	Inherits System.Windows.Forms.Form
	'************************************************************************************************
	'Begin Designer Generated Code
	
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MCHEForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkEmptyRecycleBin = New System.Windows.Forms.CheckBox
        Me.ctClearInetHistory = New System.Windows.Forms.TextBox
        Me.chkClearINetHistory = New System.Windows.Forms.CheckBox
        Me.txtSpywareRegKeys = New System.Windows.Forms.TextBox
        Me.txtSpywareFiles = New System.Windows.Forms.TextBox
        Me.chkRemoveSpyware = New System.Windows.Forms.CheckBox
        Me.txtSpywareRegVals = New System.Windows.Forms.TextBox
        Me.txtSpywareFolders = New System.Windows.Forms.TextBox
        Me.ctClearRecent = New System.Windows.Forms.TextBox
        Me.ctClearTypedURLs = New System.Windows.Forms.TextBox
        Me.txtFilesDeleted = New System.Windows.Forms.TextBox
        Me.txtFontFiles = New System.Windows.Forms.TextBox
        Me.txtClnUninstall = New System.Windows.Forms.TextBox
        Me.txtDelCookies = New System.Windows.Forms.TextBox
        Me.txtTempINet = New System.Windows.Forms.TextBox
        Me.ctDeletedUninstalls = New System.Windows.Forms.TextBox
        Me.ctDeletedFontEntries = New System.Windows.Forms.TextBox
        Me.ctDeletedAppPaths = New System.Windows.Forms.TextBox
        Me.txtBlockedDomains = New System.Windows.Forms.TextBox
        Me.txtBlockedIPs = New System.Windows.Forms.TextBox
        Me.txtBlockedP3P = New System.Windows.Forms.TextBox
        Me.txtBlockedActiveX = New System.Windows.Forms.TextBox
        Me.lblBlockedSpyware = New System.Windows.Forms.PictureBox
        Me.btnShowAdvanced = New System.Windows.Forms.PictureBox
        Me.btnHideAdvanced = New System.Windows.Forms.PictureBox
        Me.chkBlockSpyware = New System.Windows.Forms.CheckBox
        Me.chkClearRecent = New System.Windows.Forms.CheckBox
        Me.chkClearTypedURLs = New System.Windows.Forms.CheckBox
        Me.chkClnUninstall = New System.Windows.Forms.CheckBox
        Me.chkDelCookies = New System.Windows.Forms.CheckBox
        Me.chkTempINet = New System.Windows.Forms.CheckBox
        Me.lblBlockedIPs = New System.Windows.Forms.PictureBox
        Me.lblBlockedP3P = New System.Windows.Forms.PictureBox
        Me.lblBlockedActiveX = New System.Windows.Forms.PictureBox
        Me.lblBlockedDomains = New System.Windows.Forms.PictureBox
        Me.lblSpywareRemoval = New System.Windows.Forms.PictureBox
        Me.ctEmptyRecycleBin = New System.Windows.Forms.TextBox
        Me.ctDeletedActiveX = New System.Windows.Forms.TextBox
        Me.chkCLSIDs = New System.Windows.Forms.CheckBox
        Me.chkScanRegUninstall = New System.Windows.Forms.CheckBox
        Me.chkScanRegFonts = New System.Windows.Forms.CheckBox
        Me.chkScanRegAppPaths = New System.Windows.Forms.CheckBox
        Me.txtBlockedSpyware = New System.Windows.Forms.TextBox
        Me.txtSpywareProcesses = New System.Windows.Forms.TextBox
        Me.txtClnTemp = New System.Windows.Forms.TextBox
        Me.chkClnTemp = New System.Windows.Forms.CheckBox
        Me.chkFontFiles = New System.Windows.Forms.CheckBox
        Me._picInfoBox_8 = New System.Windows.Forms.PictureBox
        Me._picInfoBox_7 = New System.Windows.Forms.PictureBox
        Me._picInfoBox_6 = New System.Windows.Forms.PictureBox
        Me._picInfoBox_5 = New System.Windows.Forms.PictureBox
        Me._picInfoBox_4 = New System.Windows.Forms.PictureBox
        Me._picInfoBox_3 = New System.Windows.Forms.PictureBox
        Me._picInfoBox_2 = New System.Windows.Forms.PictureBox
        Me._picInfoBox_1 = New System.Windows.Forms.PictureBox
        Me._picInfoBox_0 = New System.Windows.Forms.PictureBox
        Me.lblOverallProgress = New System.Windows.Forms.PictureBox
        Me.lblTaskProgress = New System.Windows.Forms.PictureBox
        Me.txtStatus3 = New System.Windows.Forms.TextBox
        Me.lblHDCleanup = New System.Windows.Forms.PictureBox
        Me.lblRegistryCleanup = New System.Windows.Forms.PictureBox
        Me.lblSpywareProtection = New System.Windows.Forms.PictureBox
        Me.Picture35 = New System.Windows.Forms.PictureBox
        Me.btnViewLog = New System.Windows.Forms.PictureBox
        Me.chkRunOnce = New System.Windows.Forms.CheckBox
        Me.lblRecyler = New System.Windows.Forms.PictureBox
        Me.Picture33 = New System.Windows.Forms.PictureBox
        Me.lblSpywareKeys = New System.Windows.Forms.PictureBox
        Me.lblSpywareValues = New System.Windows.Forms.PictureBox
        Me.lblSpywareFolders = New System.Windows.Forms.PictureBox
        Me.lblSpywareProcesses = New System.Windows.Forms.PictureBox
        Me.lblSpywareFiles = New System.Windows.Forms.PictureBox
        Me.lblTypedURLs = New System.Windows.Forms.PictureBox
        Me.lblRecentFiles = New System.Windows.Forms.PictureBox
        Me.Text10 = New System.Windows.Forms.TextBox
        Me.Text11 = New System.Windows.Forms.TextBox
        Me.Text9 = New System.Windows.Forms.TextBox
        Me.Text8 = New System.Windows.Forms.TextBox
        Me.Text7 = New System.Windows.Forms.TextBox
        Me.Text6 = New System.Windows.Forms.TextBox
        Me.lblNumDeleted = New System.Windows.Forms.PictureBox
        Me.lblCookies = New System.Windows.Forms.PictureBox
        Me.lblPatches = New System.Windows.Forms.PictureBox
        Me.lblCache = New System.Windows.Forms.PictureBox
        Me.Picture13 = New System.Windows.Forms.PictureBox
        Me.lblUninstallers = New System.Windows.Forms.PictureBox
        Me.lblActiveX = New System.Windows.Forms.PictureBox
        Me.lblFontKeys = New System.Windows.Forms.PictureBox
        Me.lblAppPaths = New System.Windows.Forms.PictureBox
        Me.Picture8 = New System.Windows.Forms.PictureBox
        Me.Picture7 = New System.Windows.Forms.PictureBox
        Me.Picture5 = New System.Windows.Forms.PictureBox
        Me.Picture4 = New System.Windows.Forms.PictureBox
        Me.Picture3 = New System.Windows.Forms.PictureBox
        Me.Picture2 = New System.Windows.Forms.PictureBox
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.txtInfo = New System.Windows.Forms.TextBox
        Me.txtStatus2 = New System.Windows.Forms.TextBox
        Me.txtSysInfoOS = New System.Windows.Forms.TextBox
        Me.HDSpaceCleaned = New System.Windows.Forms.TextBox
        Me.SysInfoHDFree = New System.Windows.Forms.TextBox
        Me.SysInfoHDPF = New System.Windows.Forms.TextBox
        Me.SysInfoRAM = New System.Windows.Forms.TextBox
        Me.SysInfoHD = New System.Windows.Forms.TextBox
        Me.SysInfoHDUsed = New System.Windows.Forms.TextBox
        Me.txtMainStatus = New System.Windows.Forms.TextBox
        Me.btnHelp = New System.Windows.Forms.PictureBox
        Me.btnRunMC = New System.Windows.Forms.PictureBox
        Me.btnRegister = New System.Windows.Forms.PictureBox
        Me.btnOnlineResources = New System.Windows.Forms.PictureBox
        Me.btnSIHomePage = New System.Windows.Forms.PictureBox
        Me.imgBanner = New System.Windows.Forms.PictureBox
        Me.btnStopCheckup = New System.Windows.Forms.PictureBox
        Me.Line3 = New System.Windows.Forms.Label
        Me.Line2 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.picInfoBox = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.barProgressMain = New System.Windows.Forms.ProgressBar
        Me.barProgress = New System.Windows.Forms.ProgressBar
        Me.btnUpdates = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblTempFiles = New System.Windows.Forms.PictureBox
        Me.imgPleaseWait = New System.Windows.Forms.PictureBox
        CType(Me.picInfoBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkEmptyRecycleBin
        '
        Me.chkEmptyRecycleBin.BackColor = System.Drawing.SystemColors.Control
        Me.chkEmptyRecycleBin.Checked = True
        Me.chkEmptyRecycleBin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEmptyRecycleBin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkEmptyRecycleBin.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEmptyRecycleBin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEmptyRecycleBin.Location = New System.Drawing.Point(395, 188)
        Me.chkEmptyRecycleBin.Name = "chkEmptyRecycleBin"
        Me.chkEmptyRecycleBin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkEmptyRecycleBin.Size = New System.Drawing.Size(12, 13)
        Me.chkEmptyRecycleBin.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.chkEmptyRecycleBin, "Clears your recycle bin.  (Often even better than windows does when you empty it f" & _
                "rom the desktop!)")
        '
        'ctClearInetHistory
        '
        Me.ctClearInetHistory.AcceptsReturn = True
        Me.ctClearInetHistory.AutoSize = False
        Me.ctClearInetHistory.BackColor = System.Drawing.Color.Black
        Me.ctClearInetHistory.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ctClearInetHistory.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.ctClearInetHistory.ForeColor = System.Drawing.Color.White
        Me.ctClearInetHistory.Location = New System.Drawing.Point(345, 258)
        Me.ctClearInetHistory.MaxLength = 0
        Me.ctClearInetHistory.Name = "ctClearInetHistory"
        Me.ctClearInetHistory.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ctClearInetHistory.Size = New System.Drawing.Size(48, 16)
        Me.ctClearInetHistory.TabIndex = 111
        Me.ctClearInetHistory.TabStop = False
        Me.ctClearInetHistory.Text = "0"
        Me.ctClearInetHistory.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.ctClearInetHistory, "Number of typed URLs removed from the Typed URL history.")
        Me.ctClearInetHistory.Visible = False
        '
        'chkClearINetHistory
        '
        Me.chkClearINetHistory.BackColor = System.Drawing.SystemColors.Control
        Me.chkClearINetHistory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkClearINetHistory.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkClearINetHistory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkClearINetHistory.Location = New System.Drawing.Point(193, 259)
        Me.chkClearINetHistory.Name = "chkClearINetHistory"
        Me.chkClearINetHistory.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkClearINetHistory.Size = New System.Drawing.Size(12, 13)
        Me.chkClearINetHistory.TabIndex = 17
        Me.chkClearINetHistory.TabStop = False
        Me.ToolTip1.SetToolTip(Me.chkClearINetHistory, "The Address drop-down box in Internet Explorer may get cluttered.  This clears it" & _
                ".")
        Me.chkClearINetHistory.Visible = False
        '
        'txtSpywareRegKeys
        '
        Me.txtSpywareRegKeys.AcceptsReturn = True
        Me.txtSpywareRegKeys.AutoSize = False
        Me.txtSpywareRegKeys.BackColor = System.Drawing.Color.Black
        Me.txtSpywareRegKeys.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSpywareRegKeys.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtSpywareRegKeys.ForeColor = System.Drawing.Color.White
        Me.txtSpywareRegKeys.Location = New System.Drawing.Point(143, 301)
        Me.txtSpywareRegKeys.MaxLength = 0
        Me.txtSpywareRegKeys.Name = "txtSpywareRegKeys"
        Me.txtSpywareRegKeys.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSpywareRegKeys.Size = New System.Drawing.Size(48, 16)
        Me.txtSpywareRegKeys.TabIndex = 95
        Me.txtSpywareRegKeys.TabStop = False
        Me.txtSpywareRegKeys.Text = "0"
        Me.txtSpywareRegKeys.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtSpywareRegKeys, "Number of spyware registry keys deleted.")
        '
        'txtSpywareFiles
        '
        Me.txtSpywareFiles.AcceptsReturn = True
        Me.txtSpywareFiles.AutoSize = False
        Me.txtSpywareFiles.BackColor = System.Drawing.Color.Black
        Me.txtSpywareFiles.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSpywareFiles.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtSpywareFiles.ForeColor = System.Drawing.Color.White
        Me.txtSpywareFiles.Location = New System.Drawing.Point(143, 253)
        Me.txtSpywareFiles.MaxLength = 0
        Me.txtSpywareFiles.Name = "txtSpywareFiles"
        Me.txtSpywareFiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSpywareFiles.Size = New System.Drawing.Size(48, 16)
        Me.txtSpywareFiles.TabIndex = 94
        Me.txtSpywareFiles.TabStop = False
        Me.txtSpywareFiles.Text = "0"
        Me.txtSpywareFiles.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtSpywareFiles, "Number of spyware files deleted.")
        '
        'chkRemoveSpyware
        '
        Me.chkRemoveSpyware.BackColor = System.Drawing.SystemColors.Control
        Me.chkRemoveSpyware.Checked = True
        Me.chkRemoveSpyware.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRemoveSpyware.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkRemoveSpyware.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRemoveSpyware.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRemoveSpyware.Location = New System.Drawing.Point(4, 221)
        Me.chkRemoveSpyware.Name = "chkRemoveSpyware"
        Me.chkRemoveSpyware.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRemoveSpyware.Size = New System.Drawing.Size(12, 13)
        Me.chkRemoveSpyware.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.chkRemoveSpyware, "Removes known spyware from your system.")
        '
        'txtSpywareRegVals
        '
        Me.txtSpywareRegVals.AcceptsReturn = True
        Me.txtSpywareRegVals.AutoSize = False
        Me.txtSpywareRegVals.BackColor = System.Drawing.Color.Black
        Me.txtSpywareRegVals.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSpywareRegVals.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtSpywareRegVals.ForeColor = System.Drawing.Color.White
        Me.txtSpywareRegVals.Location = New System.Drawing.Point(143, 285)
        Me.txtSpywareRegVals.MaxLength = 0
        Me.txtSpywareRegVals.Name = "txtSpywareRegVals"
        Me.txtSpywareRegVals.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSpywareRegVals.Size = New System.Drawing.Size(48, 16)
        Me.txtSpywareRegVals.TabIndex = 35
        Me.txtSpywareRegVals.TabStop = False
        Me.txtSpywareRegVals.Text = "0"
        Me.txtSpywareRegVals.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtSpywareRegVals, "Number of spyware registry settings deleted.")
        '
        'txtSpywareFolders
        '
        Me.txtSpywareFolders.AcceptsReturn = True
        Me.txtSpywareFolders.AutoSize = False
        Me.txtSpywareFolders.BackColor = System.Drawing.Color.Black
        Me.txtSpywareFolders.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSpywareFolders.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtSpywareFolders.ForeColor = System.Drawing.Color.White
        Me.txtSpywareFolders.Location = New System.Drawing.Point(143, 269)
        Me.txtSpywareFolders.MaxLength = 0
        Me.txtSpywareFolders.Name = "txtSpywareFolders"
        Me.txtSpywareFolders.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSpywareFolders.Size = New System.Drawing.Size(48, 16)
        Me.txtSpywareFolders.TabIndex = 34
        Me.txtSpywareFolders.TabStop = False
        Me.txtSpywareFolders.Text = "0"
        Me.txtSpywareFolders.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtSpywareFolders, "Number of spyware folders deleted.")
        '
        'ctClearRecent
        '
        Me.ctClearRecent.AcceptsReturn = True
        Me.ctClearRecent.AutoSize = False
        Me.ctClearRecent.BackColor = System.Drawing.Color.Black
        Me.ctClearRecent.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ctClearRecent.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.ctClearRecent.ForeColor = System.Drawing.Color.White
        Me.ctClearRecent.Location = New System.Drawing.Point(345, 187)
        Me.ctClearRecent.MaxLength = 0
        Me.ctClearRecent.Name = "ctClearRecent"
        Me.ctClearRecent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ctClearRecent.Size = New System.Drawing.Size(48, 16)
        Me.ctClearRecent.TabIndex = 25
        Me.ctClearRecent.TabStop = False
        Me.ctClearRecent.Text = "0"
        Me.ctClearRecent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.ctClearRecent, "Number of deleted recent document entries.")
        '
        'ctClearTypedURLs
        '
        Me.ctClearTypedURLs.AcceptsReturn = True
        Me.ctClearTypedURLs.AutoSize = False
        Me.ctClearTypedURLs.BackColor = System.Drawing.Color.Black
        Me.ctClearTypedURLs.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ctClearTypedURLs.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.ctClearTypedURLs.ForeColor = System.Drawing.Color.White
        Me.ctClearTypedURLs.Location = New System.Drawing.Point(345, 203)
        Me.ctClearTypedURLs.MaxLength = 0
        Me.ctClearTypedURLs.Name = "ctClearTypedURLs"
        Me.ctClearTypedURLs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ctClearTypedURLs.Size = New System.Drawing.Size(48, 16)
        Me.ctClearTypedURLs.TabIndex = 24
        Me.ctClearTypedURLs.TabStop = False
        Me.ctClearTypedURLs.Text = "0"
        Me.ctClearTypedURLs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.ctClearTypedURLs, "Number of typed URLs removed from the Typed URL history.")
        '
        'txtFilesDeleted
        '
        Me.txtFilesDeleted.AcceptsReturn = True
        Me.txtFilesDeleted.AutoSize = False
        Me.txtFilesDeleted.BackColor = System.Drawing.Color.Black
        Me.txtFilesDeleted.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFilesDeleted.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtFilesDeleted.ForeColor = System.Drawing.Color.White
        Me.txtFilesDeleted.Location = New System.Drawing.Point(527, 219)
        Me.txtFilesDeleted.MaxLength = 0
        Me.txtFilesDeleted.Name = "txtFilesDeleted"
        Me.txtFilesDeleted.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFilesDeleted.Size = New System.Drawing.Size(68, 16)
        Me.txtFilesDeleted.TabIndex = 23
        Me.txtFilesDeleted.TabStop = False
        Me.txtFilesDeleted.Text = "0"
        Me.txtFilesDeleted.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtFilesDeleted, "Total number of files deleted.")
        '
        'txtFontFiles
        '
        Me.txtFontFiles.AcceptsReturn = True
        Me.txtFontFiles.AutoSize = False
        Me.txtFontFiles.BackColor = System.Drawing.Color.Black
        Me.txtFontFiles.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFontFiles.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtFontFiles.ForeColor = System.Drawing.Color.White
        Me.txtFontFiles.Location = New System.Drawing.Point(345, 240)
        Me.txtFontFiles.MaxLength = 0
        Me.txtFontFiles.Name = "txtFontFiles"
        Me.txtFontFiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFontFiles.Size = New System.Drawing.Size(48, 16)
        Me.txtFontFiles.TabIndex = 21
        Me.txtFontFiles.TabStop = False
        Me.txtFontFiles.Text = "0"
        Me.txtFontFiles.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtFontFiles, "Number of deleted font files.")
        Me.txtFontFiles.Visible = False
        '
        'txtClnUninstall
        '
        Me.txtClnUninstall.AcceptsReturn = True
        Me.txtClnUninstall.AutoSize = False
        Me.txtClnUninstall.BackColor = System.Drawing.Color.Black
        Me.txtClnUninstall.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtClnUninstall.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtClnUninstall.ForeColor = System.Drawing.Color.White
        Me.txtClnUninstall.Location = New System.Drawing.Point(547, 171)
        Me.txtClnUninstall.MaxLength = 0
        Me.txtClnUninstall.Name = "txtClnUninstall"
        Me.txtClnUninstall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtClnUninstall.Size = New System.Drawing.Size(48, 16)
        Me.txtClnUninstall.TabIndex = 20
        Me.txtClnUninstall.TabStop = False
        Me.txtClnUninstall.Text = "0"
        Me.txtClnUninstall.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtClnUninstall, "Number of deleted patch uninstall files.")
        '
        'txtDelCookies
        '
        Me.txtDelCookies.AcceptsReturn = True
        Me.txtDelCookies.AutoSize = False
        Me.txtDelCookies.BackColor = System.Drawing.Color.Black
        Me.txtDelCookies.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDelCookies.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtDelCookies.ForeColor = System.Drawing.Color.White
        Me.txtDelCookies.Location = New System.Drawing.Point(547, 155)
        Me.txtDelCookies.MaxLength = 0
        Me.txtDelCookies.Name = "txtDelCookies"
        Me.txtDelCookies.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDelCookies.Size = New System.Drawing.Size(48, 16)
        Me.txtDelCookies.TabIndex = 19
        Me.txtDelCookies.TabStop = False
        Me.txtDelCookies.Text = "0"
        Me.txtDelCookies.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtDelCookies, "Number of cookies deleted.")
        '
        'txtTempINet
        '
        Me.txtTempINet.AcceptsReturn = True
        Me.txtTempINet.AutoSize = False
        Me.txtTempINet.BackColor = System.Drawing.Color.Black
        Me.txtTempINet.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTempINet.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtTempINet.ForeColor = System.Drawing.Color.White
        Me.txtTempINet.Location = New System.Drawing.Point(547, 139)
        Me.txtTempINet.MaxLength = 0
        Me.txtTempINet.Name = "txtTempINet"
        Me.txtTempINet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTempINet.Size = New System.Drawing.Size(48, 16)
        Me.txtTempINet.TabIndex = 18
        Me.txtTempINet.TabStop = False
        Me.txtTempINet.Text = "0"
        Me.txtTempINet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtTempINet, "Number of temporary internet files deleted.")
        '
        'ctDeletedUninstalls
        '
        Me.ctDeletedUninstalls.AcceptsReturn = True
        Me.ctDeletedUninstalls.AutoSize = False
        Me.ctDeletedUninstalls.BackColor = System.Drawing.Color.Black
        Me.ctDeletedUninstalls.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ctDeletedUninstalls.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.ctDeletedUninstalls.ForeColor = System.Drawing.Color.White
        Me.ctDeletedUninstalls.Location = New System.Drawing.Point(345, 171)
        Me.ctDeletedUninstalls.MaxLength = 0
        Me.ctDeletedUninstalls.Name = "ctDeletedUninstalls"
        Me.ctDeletedUninstalls.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ctDeletedUninstalls.Size = New System.Drawing.Size(48, 16)
        Me.ctDeletedUninstalls.TabIndex = 7
        Me.ctDeletedUninstalls.TabStop = False
        Me.ctDeletedUninstalls.Text = "0"
        Me.ctDeletedUninstalls.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.ctDeletedUninstalls, "Number of deleted uninstall entries.")
        '
        'ctDeletedFontEntries
        '
        Me.ctDeletedFontEntries.AcceptsReturn = True
        Me.ctDeletedFontEntries.AutoSize = False
        Me.ctDeletedFontEntries.BackColor = System.Drawing.Color.Black
        Me.ctDeletedFontEntries.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ctDeletedFontEntries.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.ctDeletedFontEntries.ForeColor = System.Drawing.Color.White
        Me.ctDeletedFontEntries.Location = New System.Drawing.Point(345, 155)
        Me.ctDeletedFontEntries.MaxLength = 0
        Me.ctDeletedFontEntries.Name = "ctDeletedFontEntries"
        Me.ctDeletedFontEntries.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ctDeletedFontEntries.Size = New System.Drawing.Size(48, 16)
        Me.ctDeletedFontEntries.TabIndex = 6
        Me.ctDeletedFontEntries.TabStop = False
        Me.ctDeletedFontEntries.Text = "0"
        Me.ctDeletedFontEntries.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.ctDeletedFontEntries, "Number of invalid font entries deleted.")
        '
        'ctDeletedAppPaths
        '
        Me.ctDeletedAppPaths.AcceptsReturn = True
        Me.ctDeletedAppPaths.AutoSize = False
        Me.ctDeletedAppPaths.BackColor = System.Drawing.Color.Black
        Me.ctDeletedAppPaths.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ctDeletedAppPaths.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.ctDeletedAppPaths.ForeColor = System.Drawing.Color.White
        Me.ctDeletedAppPaths.Location = New System.Drawing.Point(345, 139)
        Me.ctDeletedAppPaths.MaxLength = 0
        Me.ctDeletedAppPaths.Name = "ctDeletedAppPaths"
        Me.ctDeletedAppPaths.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ctDeletedAppPaths.Size = New System.Drawing.Size(48, 16)
        Me.ctDeletedAppPaths.TabIndex = 5
        Me.ctDeletedAppPaths.TabStop = False
        Me.ctDeletedAppPaths.Text = "0"
        Me.ctDeletedAppPaths.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.ctDeletedAppPaths, "Number of invalid app paths that have been deleted.")
        '
        'txtBlockedDomains
        '
        Me.txtBlockedDomains.AcceptsReturn = True
        Me.txtBlockedDomains.AutoSize = False
        Me.txtBlockedDomains.BackColor = System.Drawing.Color.Black
        Me.txtBlockedDomains.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBlockedDomains.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtBlockedDomains.ForeColor = System.Drawing.Color.White
        Me.txtBlockedDomains.Location = New System.Drawing.Point(143, 155)
        Me.txtBlockedDomains.MaxLength = 0
        Me.txtBlockedDomains.Name = "txtBlockedDomains"
        Me.txtBlockedDomains.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBlockedDomains.Size = New System.Drawing.Size(48, 16)
        Me.txtBlockedDomains.TabIndex = 29
        Me.txtBlockedDomains.TabStop = False
        Me.txtBlockedDomains.Text = "0"
        Me.txtBlockedDomains.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtBlockedDomains, "Number of domains blocked.")
        '
        'txtBlockedIPs
        '
        Me.txtBlockedIPs.AcceptsReturn = True
        Me.txtBlockedIPs.AutoSize = False
        Me.txtBlockedIPs.BackColor = System.Drawing.Color.Black
        Me.txtBlockedIPs.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBlockedIPs.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtBlockedIPs.ForeColor = System.Drawing.Color.White
        Me.txtBlockedIPs.Location = New System.Drawing.Point(143, 171)
        Me.txtBlockedIPs.MaxLength = 0
        Me.txtBlockedIPs.Name = "txtBlockedIPs"
        Me.txtBlockedIPs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBlockedIPs.Size = New System.Drawing.Size(48, 16)
        Me.txtBlockedIPs.TabIndex = 30
        Me.txtBlockedIPs.TabStop = False
        Me.txtBlockedIPs.Text = "0"
        Me.txtBlockedIPs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtBlockedIPs, "Number of IP ranges blocked.")
        '
        'txtBlockedP3P
        '
        Me.txtBlockedP3P.AcceptsReturn = True
        Me.txtBlockedP3P.AutoSize = False
        Me.txtBlockedP3P.BackColor = System.Drawing.Color.Black
        Me.txtBlockedP3P.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBlockedP3P.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtBlockedP3P.ForeColor = System.Drawing.Color.White
        Me.txtBlockedP3P.Location = New System.Drawing.Point(143, 187)
        Me.txtBlockedP3P.MaxLength = 0
        Me.txtBlockedP3P.Name = "txtBlockedP3P"
        Me.txtBlockedP3P.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBlockedP3P.Size = New System.Drawing.Size(48, 16)
        Me.txtBlockedP3P.TabIndex = 31
        Me.txtBlockedP3P.TabStop = False
        Me.txtBlockedP3P.Text = "0"
        Me.txtBlockedP3P.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtBlockedP3P, "Number of domains blocked via P3P.")
        '
        'txtBlockedActiveX
        '
        Me.txtBlockedActiveX.AcceptsReturn = True
        Me.txtBlockedActiveX.AutoSize = False
        Me.txtBlockedActiveX.BackColor = System.Drawing.Color.Black
        Me.txtBlockedActiveX.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBlockedActiveX.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtBlockedActiveX.ForeColor = System.Drawing.Color.White
        Me.txtBlockedActiveX.Location = New System.Drawing.Point(143, 203)
        Me.txtBlockedActiveX.MaxLength = 0
        Me.txtBlockedActiveX.Name = "txtBlockedActiveX"
        Me.txtBlockedActiveX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBlockedActiveX.Size = New System.Drawing.Size(48, 16)
        Me.txtBlockedActiveX.TabIndex = 32
        Me.txtBlockedActiveX.TabStop = False
        Me.txtBlockedActiveX.Text = "0"
        Me.txtBlockedActiveX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtBlockedActiveX, "Number of blocked auto-downloaded spyware installers.")
        '
        'lblBlockedSpyware
        '
        Me.lblBlockedSpyware.BackColor = System.Drawing.SystemColors.Control
        Me.lblBlockedSpyware.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBlockedSpyware.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlockedSpyware.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBlockedSpyware.Image = CType(resources.GetObject("lblBlockedSpyware.Image"), System.Drawing.Image)
        Me.lblBlockedSpyware.Location = New System.Drawing.Point(4, 139)
        Me.lblBlockedSpyware.Name = "lblBlockedSpyware"
        Me.lblBlockedSpyware.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBlockedSpyware.Size = New System.Drawing.Size(138, 16)
        Me.lblBlockedSpyware.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblBlockedSpyware.TabIndex = 86
        Me.lblBlockedSpyware.TabStop = False
        Me.ToolTip1.SetToolTip(Me.lblBlockedSpyware, "Total Number of Spyware and Adware Blocks put in place by the MCHE.")
        '
        'btnShowAdvanced
        '
        Me.btnShowAdvanced.BackColor = System.Drawing.SystemColors.Control
        Me.btnShowAdvanced.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnShowAdvanced.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowAdvanced.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnShowAdvanced.Image = CType(resources.GetObject("btnShowAdvanced.Image"), System.Drawing.Image)
        Me.btnShowAdvanced.Location = New System.Drawing.Point(150, 101)
        Me.btnShowAdvanced.Name = "btnShowAdvanced"
        Me.btnShowAdvanced.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnShowAdvanced.Size = New System.Drawing.Size(300, 18)
        Me.btnShowAdvanced.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnShowAdvanced.TabIndex = 54
        Me.btnShowAdvanced.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnShowAdvanced, "Click here to customize the MCHE options and see how much has been fixed on your " & _
                "system!")
        '
        'btnHideAdvanced
        '
        Me.btnHideAdvanced.BackColor = System.Drawing.SystemColors.Control
        Me.btnHideAdvanced.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHideAdvanced.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHideAdvanced.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnHideAdvanced.Image = CType(resources.GetObject("btnHideAdvanced.Image"), System.Drawing.Image)
        Me.btnHideAdvanced.Location = New System.Drawing.Point(150, 101)
        Me.btnHideAdvanced.Name = "btnHideAdvanced"
        Me.btnHideAdvanced.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnHideAdvanced.Size = New System.Drawing.Size(300, 18)
        Me.btnHideAdvanced.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnHideAdvanced.TabIndex = 58
        Me.btnHideAdvanced.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnHideAdvanced, "Click here to hide advanced options and show informational banner images again.")
        '
        'chkBlockSpyware
        '
        Me.chkBlockSpyware.BackColor = System.Drawing.SystemColors.Control
        Me.chkBlockSpyware.Checked = True
        Me.chkBlockSpyware.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBlockSpyware.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkBlockSpyware.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBlockSpyware.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBlockSpyware.Location = New System.Drawing.Point(4, 122)
        Me.chkBlockSpyware.Name = "chkBlockSpyware"
        Me.chkBlockSpyware.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkBlockSpyware.Size = New System.Drawing.Size(12, 13)
        Me.chkBlockSpyware.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.chkBlockSpyware, "Prevent spyware from being installed on to your system!")
        '
        'chkClearRecent
        '
        Me.chkClearRecent.BackColor = System.Drawing.SystemColors.Control
        Me.chkClearRecent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkClearRecent.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkClearRecent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkClearRecent.Location = New System.Drawing.Point(193, 188)
        Me.chkClearRecent.Name = "chkClearRecent"
        Me.chkClearRecent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkClearRecent.Size = New System.Drawing.Size(12, 13)
        Me.chkClearRecent.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.chkClearRecent, "Please go to the Online Help and Support link to learn about this topic.")
        '
        'chkClearTypedURLs
        '
        Me.chkClearTypedURLs.BackColor = System.Drawing.SystemColors.Control
        Me.chkClearTypedURLs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkClearTypedURLs.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkClearTypedURLs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkClearTypedURLs.Location = New System.Drawing.Point(193, 204)
        Me.chkClearTypedURLs.Name = "chkClearTypedURLs"
        Me.chkClearTypedURLs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkClearTypedURLs.Size = New System.Drawing.Size(12, 13)
        Me.chkClearTypedURLs.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.chkClearTypedURLs, "Please go to the Online Help and Support link to learn about this topic.")
        '
        'chkClnUninstall
        '
        Me.chkClnUninstall.BackColor = System.Drawing.SystemColors.Control
        Me.chkClnUninstall.Checked = True
        Me.chkClnUninstall.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkClnUninstall.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkClnUninstall.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkClnUninstall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkClnUninstall.Location = New System.Drawing.Point(395, 172)
        Me.chkClnUninstall.Name = "chkClnUninstall"
        Me.chkClnUninstall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkClnUninstall.Size = New System.Drawing.Size(12, 13)
        Me.chkClnUninstall.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.chkClnUninstall, "Deletes the backup patch folders and patch log files for Windows 2000 and Windows" & _
                " XP.")
        '
        'chkDelCookies
        '
        Me.chkDelCookies.BackColor = System.Drawing.SystemColors.Control
        Me.chkDelCookies.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkDelCookies.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDelCookies.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDelCookies.Location = New System.Drawing.Point(395, 156)
        Me.chkDelCookies.Name = "chkDelCookies"
        Me.chkDelCookies.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDelCookies.Size = New System.Drawing.Size(12, 13)
        Me.chkDelCookies.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.chkDelCookies, "Clears your cookies folder.")
        '
        'chkTempINet
        '
        Me.chkTempINet.BackColor = System.Drawing.SystemColors.Control
        Me.chkTempINet.Checked = True
        Me.chkTempINet.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTempINet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkTempINet.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTempINet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTempINet.Location = New System.Drawing.Point(395, 140)
        Me.chkTempINet.Name = "chkTempINet"
        Me.chkTempINet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTempINet.Size = New System.Drawing.Size(12, 13)
        Me.chkTempINet.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.chkTempINet, "Clears your Internet Explorer cache folder.")
        '
        'lblBlockedIPs
        '
        Me.lblBlockedIPs.BackColor = System.Drawing.SystemColors.Control
        Me.lblBlockedIPs.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBlockedIPs.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlockedIPs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBlockedIPs.Image = CType(resources.GetObject("lblBlockedIPs.Image"), System.Drawing.Image)
        Me.lblBlockedIPs.Location = New System.Drawing.Point(4, 171)
        Me.lblBlockedIPs.Name = "lblBlockedIPs"
        Me.lblBlockedIPs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBlockedIPs.Size = New System.Drawing.Size(138, 16)
        Me.lblBlockedIPs.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblBlockedIPs.TabIndex = 85
        Me.lblBlockedIPs.TabStop = False
        Me.ToolTip1.SetToolTip(Me.lblBlockedIPs, "Similar to domain blocking, this protection prevents downloads from certain range" & _
                "s of internet addresses.")
        '
        'lblBlockedP3P
        '
        Me.lblBlockedP3P.BackColor = System.Drawing.SystemColors.Control
        Me.lblBlockedP3P.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBlockedP3P.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlockedP3P.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBlockedP3P.Image = CType(resources.GetObject("lblBlockedP3P.Image"), System.Drawing.Image)
        Me.lblBlockedP3P.Location = New System.Drawing.Point(4, 187)
        Me.lblBlockedP3P.Name = "lblBlockedP3P"
        Me.lblBlockedP3P.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBlockedP3P.Size = New System.Drawing.Size(138, 16)
        Me.lblBlockedP3P.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblBlockedP3P.TabIndex = 84
        Me.lblBlockedP3P.TabStop = False
        Me.ToolTip1.SetToolTip(Me.lblBlockedP3P, "Configures your Internet Explorer browser to not allow cookies to be created by c" & _
                "ertain known browser-tracking domains.  These domains do this specifically for kn" & _
                "owing how to target advertising to you better.")
        '
        'lblBlockedActiveX
        '
        Me.lblBlockedActiveX.BackColor = System.Drawing.SystemColors.Control
        Me.lblBlockedActiveX.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBlockedActiveX.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlockedActiveX.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBlockedActiveX.Image = CType(resources.GetObject("lblBlockedActiveX.Image"), System.Drawing.Image)
        Me.lblBlockedActiveX.Location = New System.Drawing.Point(4, 203)
        Me.lblBlockedActiveX.Name = "lblBlockedActiveX"
        Me.lblBlockedActiveX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBlockedActiveX.Size = New System.Drawing.Size(138, 16)
        Me.lblBlockedActiveX.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblBlockedActiveX.TabIndex = 83
        Me.lblBlockedActiveX.TabStop = False
        Me.ToolTip1.SetToolTip(Me.lblBlockedActiveX, "ActiveX is a content delivery system used by many spyware deployment sites to aut" & _
                "omatically load spyware on your system.  This protection blocks known spyware/ad" & _
                "ware programs from being downloaded and installed.")
        '
        'lblBlockedDomains
        '
        Me.lblBlockedDomains.BackColor = System.Drawing.SystemColors.Control
        Me.lblBlockedDomains.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBlockedDomains.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlockedDomains.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBlockedDomains.Image = CType(resources.GetObject("lblBlockedDomains.Image"), System.Drawing.Image)
        Me.lblBlockedDomains.Location = New System.Drawing.Point(4, 155)
        Me.lblBlockedDomains.Name = "lblBlockedDomains"
        Me.lblBlockedDomains.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBlockedDomains.Size = New System.Drawing.Size(138, 16)
        Me.lblBlockedDomains.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblBlockedDomains.TabIndex = 82
        Me.lblBlockedDomains.TabStop = False
        Me.ToolTip1.SetToolTip(Me.lblBlockedDomains, "Certain Domains are known spyware distribution sites.  This protection blocks you" & _
                " from downloading anything from those domains!")
        '
        'lblSpywareRemoval
        '
        Me.lblSpywareRemoval.BackColor = System.Drawing.SystemColors.Control
        Me.lblSpywareRemoval.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSpywareRemoval.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpywareRemoval.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSpywareRemoval.Image = CType(resources.GetObject("lblSpywareRemoval.Image"), System.Drawing.Image)
        Me.lblSpywareRemoval.Location = New System.Drawing.Point(18, 220)
        Me.lblSpywareRemoval.Name = "lblSpywareRemoval"
        Me.lblSpywareRemoval.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSpywareRemoval.Size = New System.Drawing.Size(173, 16)
        Me.lblSpywareRemoval.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblSpywareRemoval.TabIndex = 120
        Me.lblSpywareRemoval.TabStop = False
        Me.ToolTip1.SetToolTip(Me.lblSpywareRemoval, "Removes known spyware and adware programs, files, and settings from your computer." & _
                "")
        '
        'ctEmptyRecycleBin
        '
        Me.ctEmptyRecycleBin.AcceptsReturn = True
        Me.ctEmptyRecycleBin.AutoSize = False
        Me.ctEmptyRecycleBin.BackColor = System.Drawing.Color.Black
        Me.ctEmptyRecycleBin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ctEmptyRecycleBin.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.ctEmptyRecycleBin.ForeColor = System.Drawing.Color.White
        Me.ctEmptyRecycleBin.Location = New System.Drawing.Point(547, 187)
        Me.ctEmptyRecycleBin.MaxLength = 0
        Me.ctEmptyRecycleBin.Name = "ctEmptyRecycleBin"
        Me.ctEmptyRecycleBin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ctEmptyRecycleBin.Size = New System.Drawing.Size(48, 16)
        Me.ctEmptyRecycleBin.TabIndex = 113
        Me.ctEmptyRecycleBin.TabStop = False
        Me.ctEmptyRecycleBin.Text = "0"
        Me.ctEmptyRecycleBin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.ctEmptyRecycleBin, "Number of files deleted from the recycle bin.")
        '
        'ctDeletedActiveX
        '
        Me.ctDeletedActiveX.AcceptsReturn = True
        Me.ctDeletedActiveX.AutoSize = False
        Me.ctDeletedActiveX.BackColor = System.Drawing.Color.Black
        Me.ctDeletedActiveX.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ctDeletedActiveX.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.ctDeletedActiveX.ForeColor = System.Drawing.Color.White
        Me.ctDeletedActiveX.Location = New System.Drawing.Point(544, 292)
        Me.ctDeletedActiveX.MaxLength = 0
        Me.ctDeletedActiveX.Name = "ctDeletedActiveX"
        Me.ctDeletedActiveX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ctDeletedActiveX.Size = New System.Drawing.Size(48, 16)
        Me.ctDeletedActiveX.TabIndex = 8
        Me.ctDeletedActiveX.TabStop = False
        Me.ctDeletedActiveX.Text = "0"
        Me.ctDeletedActiveX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.ctDeletedActiveX, "Number of invalid ActiveX controls that have been deleted.")
        Me.ctDeletedActiveX.Visible = False
        '
        'chkCLSIDs
        '
        Me.chkCLSIDs.BackColor = System.Drawing.SystemColors.Control
        Me.chkCLSIDs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkCLSIDs.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCLSIDs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCLSIDs.Location = New System.Drawing.Point(392, 293)
        Me.chkCLSIDs.Name = "chkCLSIDs"
        Me.chkCLSIDs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCLSIDs.Size = New System.Drawing.Size(12, 13)
        Me.chkCLSIDs.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.chkCLSIDs, "Please go to the Online Help and Support link to learn about this topic.")
        Me.chkCLSIDs.Visible = False
        '
        'chkScanRegUninstall
        '
        Me.chkScanRegUninstall.BackColor = System.Drawing.SystemColors.Control
        Me.chkScanRegUninstall.Checked = True
        Me.chkScanRegUninstall.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkScanRegUninstall.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkScanRegUninstall.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkScanRegUninstall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkScanRegUninstall.Location = New System.Drawing.Point(193, 172)
        Me.chkScanRegUninstall.Name = "chkScanRegUninstall"
        Me.chkScanRegUninstall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkScanRegUninstall.Size = New System.Drawing.Size(12, 13)
        Me.chkScanRegUninstall.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.chkScanRegUninstall, "Please go to the Online Help and Support link to learn about this topic.")
        '
        'chkScanRegFonts
        '
        Me.chkScanRegFonts.BackColor = System.Drawing.SystemColors.Control
        Me.chkScanRegFonts.Checked = True
        Me.chkScanRegFonts.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkScanRegFonts.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkScanRegFonts.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkScanRegFonts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkScanRegFonts.Location = New System.Drawing.Point(193, 156)
        Me.chkScanRegFonts.Name = "chkScanRegFonts"
        Me.chkScanRegFonts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkScanRegFonts.Size = New System.Drawing.Size(12, 13)
        Me.chkScanRegFonts.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.chkScanRegFonts, "Please go to the Online Help and Support link to learn about this topic.")
        '
        'chkScanRegAppPaths
        '
        Me.chkScanRegAppPaths.BackColor = System.Drawing.SystemColors.Control
        Me.chkScanRegAppPaths.Checked = True
        Me.chkScanRegAppPaths.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkScanRegAppPaths.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkScanRegAppPaths.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkScanRegAppPaths.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkScanRegAppPaths.Location = New System.Drawing.Point(193, 140)
        Me.chkScanRegAppPaths.Name = "chkScanRegAppPaths"
        Me.chkScanRegAppPaths.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkScanRegAppPaths.Size = New System.Drawing.Size(12, 13)
        Me.chkScanRegAppPaths.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.chkScanRegAppPaths, "Please go to the Online Help and Support link to learn about this topic.")
        '
        'txtBlockedSpyware
        '
        Me.txtBlockedSpyware.AcceptsReturn = True
        Me.txtBlockedSpyware.AutoSize = False
        Me.txtBlockedSpyware.BackColor = System.Drawing.Color.Black
        Me.txtBlockedSpyware.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBlockedSpyware.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtBlockedSpyware.ForeColor = System.Drawing.Color.White
        Me.txtBlockedSpyware.Location = New System.Drawing.Point(143, 139)
        Me.txtBlockedSpyware.MaxLength = 0
        Me.txtBlockedSpyware.Name = "txtBlockedSpyware"
        Me.txtBlockedSpyware.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBlockedSpyware.Size = New System.Drawing.Size(48, 16)
        Me.txtBlockedSpyware.TabIndex = 33
        Me.txtBlockedSpyware.TabStop = False
        Me.txtBlockedSpyware.Text = "0"
        Me.txtBlockedSpyware.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtBlockedSpyware, "Total number of protections put in place.")
        '
        'txtSpywareProcesses
        '
        Me.txtSpywareProcesses.AcceptsReturn = True
        Me.txtSpywareProcesses.AutoSize = False
        Me.txtSpywareProcesses.BackColor = System.Drawing.Color.Black
        Me.txtSpywareProcesses.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSpywareProcesses.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtSpywareProcesses.ForeColor = System.Drawing.Color.White
        Me.txtSpywareProcesses.Location = New System.Drawing.Point(143, 237)
        Me.txtSpywareProcesses.MaxLength = 0
        Me.txtSpywareProcesses.Name = "txtSpywareProcesses"
        Me.txtSpywareProcesses.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSpywareProcesses.Size = New System.Drawing.Size(48, 16)
        Me.txtSpywareProcesses.TabIndex = 36
        Me.txtSpywareProcesses.TabStop = False
        Me.txtSpywareProcesses.Text = "0"
        Me.txtSpywareProcesses.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtSpywareProcesses, "Number of active spyware programs that were running in memory, that the MCHE clos" & _
                "ed.")
        '
        'txtClnTemp
        '
        Me.txtClnTemp.AcceptsReturn = True
        Me.txtClnTemp.AutoSize = False
        Me.txtClnTemp.BackColor = System.Drawing.Color.Black
        Me.txtClnTemp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtClnTemp.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtClnTemp.ForeColor = System.Drawing.Color.White
        Me.txtClnTemp.Location = New System.Drawing.Point(534, 203)
        Me.txtClnTemp.MaxLength = 0
        Me.txtClnTemp.Name = "txtClnTemp"
        Me.txtClnTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtClnTemp.Size = New System.Drawing.Size(61, 16)
        Me.txtClnTemp.TabIndex = 17
        Me.txtClnTemp.TabStop = False
        Me.txtClnTemp.Text = "0"
        Me.txtClnTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtClnTemp, "Number of files deleted from ""TEMP"" and ""TMP"" folders.")
        '
        'chkClnTemp
        '
        Me.chkClnTemp.BackColor = System.Drawing.SystemColors.Control
        Me.chkClnTemp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkClnTemp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkClnTemp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkClnTemp.Location = New System.Drawing.Point(395, 204)
        Me.chkClnTemp.Name = "chkClnTemp"
        Me.chkClnTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkClnTemp.Size = New System.Drawing.Size(12, 13)
        Me.chkClnTemp.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.chkClnTemp, "Clears out any folder named ""TEMP"" or ""TMP"".")
        '
        'chkFontFiles
        '
        Me.chkFontFiles.BackColor = System.Drawing.SystemColors.Control
        Me.chkFontFiles.Checked = True
        Me.chkFontFiles.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkFontFiles.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkFontFiles.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFontFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkFontFiles.Location = New System.Drawing.Point(193, 241)
        Me.chkFontFiles.Name = "chkFontFiles"
        Me.chkFontFiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkFontFiles.Size = New System.Drawing.Size(12, 13)
        Me.chkFontFiles.TabIndex = 16
        Me.chkFontFiles.TabStop = False
        Me.chkFontFiles.Visible = False
        '
        '_picInfoBox_8
        '
        Me._picInfoBox_8.BackColor = System.Drawing.SystemColors.Control
        Me._picInfoBox_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._picInfoBox_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picInfoBox_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picInfoBox_8.Image = CType(resources.GetObject("_picInfoBox_8.Image"), System.Drawing.Image)
        Me.picInfoBox.SetIndex(Me._picInfoBox_8, CType(8, Short))
        Me._picInfoBox_8.Location = New System.Drawing.Point(546, 96)
        Me._picInfoBox_8.Name = "_picInfoBox_8"
        Me._picInfoBox_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picInfoBox_8.Size = New System.Drawing.Size(12, 12)
        Me._picInfoBox_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._picInfoBox_8.TabIndex = 48
        Me._picInfoBox_8.TabStop = False
        Me._picInfoBox_8.Visible = False
        '
        '_picInfoBox_7
        '
        Me._picInfoBox_7.BackColor = System.Drawing.SystemColors.Control
        Me._picInfoBox_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._picInfoBox_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picInfoBox_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picInfoBox_7.Image = CType(resources.GetObject("_picInfoBox_7.Image"), System.Drawing.Image)
        Me.picInfoBox.SetIndex(Me._picInfoBox_7, CType(7, Short))
        Me._picInfoBox_7.Location = New System.Drawing.Point(535, 96)
        Me._picInfoBox_7.Name = "_picInfoBox_7"
        Me._picInfoBox_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picInfoBox_7.Size = New System.Drawing.Size(12, 12)
        Me._picInfoBox_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._picInfoBox_7.TabIndex = 47
        Me._picInfoBox_7.TabStop = False
        Me._picInfoBox_7.Visible = False
        '
        '_picInfoBox_6
        '
        Me._picInfoBox_6.BackColor = System.Drawing.SystemColors.Control
        Me._picInfoBox_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._picInfoBox_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picInfoBox_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picInfoBox_6.Image = CType(resources.GetObject("_picInfoBox_6.Image"), System.Drawing.Image)
        Me.picInfoBox.SetIndex(Me._picInfoBox_6, CType(6, Short))
        Me._picInfoBox_6.Location = New System.Drawing.Point(524, 96)
        Me._picInfoBox_6.Name = "_picInfoBox_6"
        Me._picInfoBox_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picInfoBox_6.Size = New System.Drawing.Size(12, 12)
        Me._picInfoBox_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._picInfoBox_6.TabIndex = 46
        Me._picInfoBox_6.TabStop = False
        Me._picInfoBox_6.Visible = False
        '
        '_picInfoBox_5
        '
        Me._picInfoBox_5.BackColor = System.Drawing.SystemColors.Control
        Me._picInfoBox_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._picInfoBox_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picInfoBox_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picInfoBox_5.Image = CType(resources.GetObject("_picInfoBox_5.Image"), System.Drawing.Image)
        Me.picInfoBox.SetIndex(Me._picInfoBox_5, CType(5, Short))
        Me._picInfoBox_5.Location = New System.Drawing.Point(513, 96)
        Me._picInfoBox_5.Name = "_picInfoBox_5"
        Me._picInfoBox_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picInfoBox_5.Size = New System.Drawing.Size(12, 12)
        Me._picInfoBox_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._picInfoBox_5.TabIndex = 45
        Me._picInfoBox_5.TabStop = False
        Me._picInfoBox_5.Visible = False
        '
        '_picInfoBox_4
        '
        Me._picInfoBox_4.BackColor = System.Drawing.SystemColors.Control
        Me._picInfoBox_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._picInfoBox_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picInfoBox_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picInfoBox_4.Image = CType(resources.GetObject("_picInfoBox_4.Image"), System.Drawing.Image)
        Me.picInfoBox.SetIndex(Me._picInfoBox_4, CType(4, Short))
        Me._picInfoBox_4.Location = New System.Drawing.Point(502, 96)
        Me._picInfoBox_4.Name = "_picInfoBox_4"
        Me._picInfoBox_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picInfoBox_4.Size = New System.Drawing.Size(12, 12)
        Me._picInfoBox_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._picInfoBox_4.TabIndex = 44
        Me._picInfoBox_4.TabStop = False
        Me._picInfoBox_4.Visible = False
        '
        '_picInfoBox_3
        '
        Me._picInfoBox_3.BackColor = System.Drawing.SystemColors.Control
        Me._picInfoBox_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._picInfoBox_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picInfoBox_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picInfoBox_3.Image = CType(resources.GetObject("_picInfoBox_3.Image"), System.Drawing.Image)
        Me.picInfoBox.SetIndex(Me._picInfoBox_3, CType(3, Short))
        Me._picInfoBox_3.Location = New System.Drawing.Point(491, 96)
        Me._picInfoBox_3.Name = "_picInfoBox_3"
        Me._picInfoBox_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picInfoBox_3.Size = New System.Drawing.Size(12, 12)
        Me._picInfoBox_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._picInfoBox_3.TabIndex = 43
        Me._picInfoBox_3.TabStop = False
        Me._picInfoBox_3.Visible = False
        '
        '_picInfoBox_2
        '
        Me._picInfoBox_2.BackColor = System.Drawing.SystemColors.Control
        Me._picInfoBox_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._picInfoBox_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picInfoBox_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picInfoBox_2.Image = CType(resources.GetObject("_picInfoBox_2.Image"), System.Drawing.Image)
        Me.picInfoBox.SetIndex(Me._picInfoBox_2, CType(2, Short))
        Me._picInfoBox_2.Location = New System.Drawing.Point(480, 96)
        Me._picInfoBox_2.Name = "_picInfoBox_2"
        Me._picInfoBox_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picInfoBox_2.Size = New System.Drawing.Size(12, 12)
        Me._picInfoBox_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._picInfoBox_2.TabIndex = 42
        Me._picInfoBox_2.TabStop = False
        Me._picInfoBox_2.Visible = False
        '
        '_picInfoBox_1
        '
        Me._picInfoBox_1.BackColor = System.Drawing.SystemColors.Control
        Me._picInfoBox_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picInfoBox_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picInfoBox_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picInfoBox_1.Image = CType(resources.GetObject("_picInfoBox_1.Image"), System.Drawing.Image)
        Me.picInfoBox.SetIndex(Me._picInfoBox_1, CType(1, Short))
        Me._picInfoBox_1.Location = New System.Drawing.Point(469, 96)
        Me._picInfoBox_1.Name = "_picInfoBox_1"
        Me._picInfoBox_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picInfoBox_1.Size = New System.Drawing.Size(12, 12)
        Me._picInfoBox_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._picInfoBox_1.TabIndex = 41
        Me._picInfoBox_1.TabStop = False
        Me._picInfoBox_1.Visible = False
        '
        '_picInfoBox_0
        '
        Me._picInfoBox_0.BackColor = System.Drawing.SystemColors.Control
        Me._picInfoBox_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picInfoBox_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picInfoBox_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picInfoBox_0.Image = CType(resources.GetObject("_picInfoBox_0.Image"), System.Drawing.Image)
        Me.picInfoBox.SetIndex(Me._picInfoBox_0, CType(0, Short))
        Me._picInfoBox_0.Location = New System.Drawing.Point(458, 96)
        Me._picInfoBox_0.Name = "_picInfoBox_0"
        Me._picInfoBox_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picInfoBox_0.Size = New System.Drawing.Size(12, 12)
        Me._picInfoBox_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._picInfoBox_0.TabIndex = 40
        Me._picInfoBox_0.TabStop = False
        Me._picInfoBox_0.Visible = False
        '
        'lblOverallProgress
        '
        Me.lblOverallProgress.BackColor = System.Drawing.SystemColors.Window
        Me.lblOverallProgress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOverallProgress.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOverallProgress.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOverallProgress.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblOverallProgress.Image = CType(resources.GetObject("lblOverallProgress.Image"), System.Drawing.Image)
        Me.lblOverallProgress.Location = New System.Drawing.Point(55, 96)
        Me.lblOverallProgress.Name = "lblOverallProgress"
        Me.lblOverallProgress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOverallProgress.Size = New System.Drawing.Size(18, 16)
        Me.lblOverallProgress.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblOverallProgress.TabIndex = 125
        Me.lblOverallProgress.TabStop = False
        Me.lblOverallProgress.Visible = False
        '
        'lblTaskProgress
        '
        Me.lblTaskProgress.BackColor = System.Drawing.SystemColors.Window
        Me.lblTaskProgress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaskProgress.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaskProgress.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaskProgress.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaskProgress.Image = CType(resources.GetObject("lblTaskProgress.Image"), System.Drawing.Image)
        Me.lblTaskProgress.Location = New System.Drawing.Point(37, 96)
        Me.lblTaskProgress.Name = "lblTaskProgress"
        Me.lblTaskProgress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaskProgress.Size = New System.Drawing.Size(18, 16)
        Me.lblTaskProgress.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblTaskProgress.TabIndex = 124
        Me.lblTaskProgress.TabStop = False
        Me.lblTaskProgress.Visible = False
        '
        'txtStatus3
        '
        Me.txtStatus3.AcceptsReturn = True
        Me.txtStatus3.AutoSize = False
        Me.txtStatus3.BackColor = System.Drawing.SystemColors.Window
        Me.txtStatus3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStatus3.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtStatus3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStatus3.Location = New System.Drawing.Point(246, 374)
        Me.txtStatus3.MaxLength = 0
        Me.txtStatus3.Name = "txtStatus3"
        Me.txtStatus3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStatus3.Size = New System.Drawing.Size(350, 16)
        Me.txtStatus3.TabIndex = 123
        Me.txtStatus3.TabStop = False
        Me.txtStatus3.Text = ""
        '
        'lblHDCleanup
        '
        Me.lblHDCleanup.BackColor = System.Drawing.SystemColors.Control
        Me.lblHDCleanup.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHDCleanup.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHDCleanup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHDCleanup.Image = CType(resources.GetObject("lblHDCleanup.Image"), System.Drawing.Image)
        Me.lblHDCleanup.Location = New System.Drawing.Point(395, 122)
        Me.lblHDCleanup.Name = "lblHDCleanup"
        Me.lblHDCleanup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHDCleanup.Size = New System.Drawing.Size(200, 16)
        Me.lblHDCleanup.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblHDCleanup.TabIndex = 122
        Me.lblHDCleanup.TabStop = False
        '
        'lblRegistryCleanup
        '
        Me.lblRegistryCleanup.BackColor = System.Drawing.SystemColors.Control
        Me.lblRegistryCleanup.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRegistryCleanup.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegistryCleanup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRegistryCleanup.Image = CType(resources.GetObject("lblRegistryCleanup.Image"), System.Drawing.Image)
        Me.lblRegistryCleanup.Location = New System.Drawing.Point(193, 122)
        Me.lblRegistryCleanup.Name = "lblRegistryCleanup"
        Me.lblRegistryCleanup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRegistryCleanup.Size = New System.Drawing.Size(200, 16)
        Me.lblRegistryCleanup.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblRegistryCleanup.TabIndex = 121
        Me.lblRegistryCleanup.TabStop = False
        '
        'lblSpywareProtection
        '
        Me.lblSpywareProtection.BackColor = System.Drawing.SystemColors.Control
        Me.lblSpywareProtection.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSpywareProtection.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpywareProtection.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSpywareProtection.Image = CType(resources.GetObject("lblSpywareProtection.Image"), System.Drawing.Image)
        Me.lblSpywareProtection.Location = New System.Drawing.Point(18, 122)
        Me.lblSpywareProtection.Name = "lblSpywareProtection"
        Me.lblSpywareProtection.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSpywareProtection.Size = New System.Drawing.Size(173, 16)
        Me.lblSpywareProtection.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblSpywareProtection.TabIndex = 119
        Me.lblSpywareProtection.TabStop = False
        '
        'Picture35
        '
        Me.Picture35.BackColor = System.Drawing.Color.White
        Me.Picture35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture35.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture35.Image = CType(resources.GetObject("Picture35.Image"), System.Drawing.Image)
        Me.Picture35.Location = New System.Drawing.Point(436, 460)
        Me.Picture35.Name = "Picture35"
        Me.Picture35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture35.Size = New System.Drawing.Size(160, 16)
        Me.Picture35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture35.TabIndex = 117
        Me.Picture35.TabStop = False
        '
        'btnViewLog
        '
        Me.btnViewLog.BackColor = System.Drawing.Color.White
        Me.btnViewLog.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnViewLog.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewLog.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnViewLog.Image = CType(resources.GetObject("btnViewLog.Image"), System.Drawing.Image)
        Me.btnViewLog.Location = New System.Drawing.Point(246, 460)
        Me.btnViewLog.Name = "btnViewLog"
        Me.btnViewLog.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnViewLog.Size = New System.Drawing.Size(69, 16)
        Me.btnViewLog.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnViewLog.TabIndex = 116
        Me.btnViewLog.TabStop = False
        '
        'chkRunOnce
        '
        Me.chkRunOnce.BackColor = System.Drawing.SystemColors.Control
        Me.chkRunOnce.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkRunOnce.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRunOnce.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRunOnce.Location = New System.Drawing.Point(423, 461)
        Me.chkRunOnce.Name = "chkRunOnce"
        Me.chkRunOnce.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRunOnce.Size = New System.Drawing.Size(12, 13)
        Me.chkRunOnce.TabIndex = 115
        Me.chkRunOnce.Text = "Check1"
        '
        'lblRecyler
        '
        Me.lblRecyler.BackColor = System.Drawing.SystemColors.Control
        Me.lblRecyler.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRecyler.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecyler.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRecyler.Image = CType(resources.GetObject("lblRecyler.Image"), System.Drawing.Image)
        Me.lblRecyler.Location = New System.Drawing.Point(409, 187)
        Me.lblRecyler.Name = "lblRecyler"
        Me.lblRecyler.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRecyler.Size = New System.Drawing.Size(138, 16)
        Me.lblRecyler.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblRecyler.TabIndex = 112
        Me.lblRecyler.TabStop = False
        '
        'Picture33
        '
        Me.Picture33.BackColor = System.Drawing.SystemColors.Control
        Me.Picture33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture33.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture33.Image = CType(resources.GetObject("Picture33.Image"), System.Drawing.Image)
        Me.Picture33.Location = New System.Drawing.Point(207, 258)
        Me.Picture33.Name = "Picture33"
        Me.Picture33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture33.Size = New System.Drawing.Size(138, 16)
        Me.Picture33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture33.TabIndex = 109
        Me.Picture33.TabStop = False
        Me.Picture33.Visible = False
        '
        'lblSpywareKeys
        '
        Me.lblSpywareKeys.BackColor = System.Drawing.SystemColors.Control
        Me.lblSpywareKeys.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSpywareKeys.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpywareKeys.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSpywareKeys.Image = CType(resources.GetObject("lblSpywareKeys.Image"), System.Drawing.Image)
        Me.lblSpywareKeys.Location = New System.Drawing.Point(4, 301)
        Me.lblSpywareKeys.Name = "lblSpywareKeys"
        Me.lblSpywareKeys.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSpywareKeys.Size = New System.Drawing.Size(138, 16)
        Me.lblSpywareKeys.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblSpywareKeys.TabIndex = 108
        Me.lblSpywareKeys.TabStop = False
        '
        'lblSpywareValues
        '
        Me.lblSpywareValues.BackColor = System.Drawing.SystemColors.Control
        Me.lblSpywareValues.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSpywareValues.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpywareValues.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSpywareValues.Image = CType(resources.GetObject("lblSpywareValues.Image"), System.Drawing.Image)
        Me.lblSpywareValues.Location = New System.Drawing.Point(4, 285)
        Me.lblSpywareValues.Name = "lblSpywareValues"
        Me.lblSpywareValues.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSpywareValues.Size = New System.Drawing.Size(138, 16)
        Me.lblSpywareValues.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblSpywareValues.TabIndex = 107
        Me.lblSpywareValues.TabStop = False
        '
        'lblSpywareFolders
        '
        Me.lblSpywareFolders.BackColor = System.Drawing.SystemColors.Control
        Me.lblSpywareFolders.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSpywareFolders.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpywareFolders.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSpywareFolders.Image = CType(resources.GetObject("lblSpywareFolders.Image"), System.Drawing.Image)
        Me.lblSpywareFolders.Location = New System.Drawing.Point(4, 269)
        Me.lblSpywareFolders.Name = "lblSpywareFolders"
        Me.lblSpywareFolders.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSpywareFolders.Size = New System.Drawing.Size(138, 16)
        Me.lblSpywareFolders.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblSpywareFolders.TabIndex = 106
        Me.lblSpywareFolders.TabStop = False
        '
        'lblSpywareProcesses
        '
        Me.lblSpywareProcesses.BackColor = System.Drawing.SystemColors.Control
        Me.lblSpywareProcesses.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSpywareProcesses.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpywareProcesses.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSpywareProcesses.Image = CType(resources.GetObject("lblSpywareProcesses.Image"), System.Drawing.Image)
        Me.lblSpywareProcesses.Location = New System.Drawing.Point(4, 237)
        Me.lblSpywareProcesses.Name = "lblSpywareProcesses"
        Me.lblSpywareProcesses.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSpywareProcesses.Size = New System.Drawing.Size(138, 16)
        Me.lblSpywareProcesses.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblSpywareProcesses.TabIndex = 105
        Me.lblSpywareProcesses.TabStop = False
        '
        'lblSpywareFiles
        '
        Me.lblSpywareFiles.BackColor = System.Drawing.SystemColors.Control
        Me.lblSpywareFiles.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSpywareFiles.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpywareFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSpywareFiles.Image = CType(resources.GetObject("lblSpywareFiles.Image"), System.Drawing.Image)
        Me.lblSpywareFiles.Location = New System.Drawing.Point(4, 253)
        Me.lblSpywareFiles.Name = "lblSpywareFiles"
        Me.lblSpywareFiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSpywareFiles.Size = New System.Drawing.Size(138, 16)
        Me.lblSpywareFiles.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblSpywareFiles.TabIndex = 104
        Me.lblSpywareFiles.TabStop = False
        '
        'lblTypedURLs
        '
        Me.lblTypedURLs.BackColor = System.Drawing.SystemColors.Control
        Me.lblTypedURLs.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTypedURLs.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypedURLs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTypedURLs.Image = CType(resources.GetObject("lblTypedURLs.Image"), System.Drawing.Image)
        Me.lblTypedURLs.Location = New System.Drawing.Point(207, 203)
        Me.lblTypedURLs.Name = "lblTypedURLs"
        Me.lblTypedURLs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTypedURLs.Size = New System.Drawing.Size(138, 16)
        Me.lblTypedURLs.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblTypedURLs.TabIndex = 103
        Me.lblTypedURLs.TabStop = False
        '
        'lblRecentFiles
        '
        Me.lblRecentFiles.BackColor = System.Drawing.SystemColors.Control
        Me.lblRecentFiles.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRecentFiles.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecentFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRecentFiles.Image = CType(resources.GetObject("lblRecentFiles.Image"), System.Drawing.Image)
        Me.lblRecentFiles.Location = New System.Drawing.Point(207, 187)
        Me.lblRecentFiles.Name = "lblRecentFiles"
        Me.lblRecentFiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRecentFiles.Size = New System.Drawing.Size(138, 16)
        Me.lblRecentFiles.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblRecentFiles.TabIndex = 102
        Me.lblRecentFiles.TabStop = False
        '
        'Text10
        '
        Me.Text10.AcceptsReturn = True
        Me.Text10.AutoSize = False
        Me.Text10.BackColor = System.Drawing.Color.Black
        Me.Text10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Text10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text10.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Text10.ForeColor = System.Drawing.Color.White
        Me.Text10.Location = New System.Drawing.Point(205, 439)
        Me.Text10.MaxLength = 0
        Me.Text10.Name = "Text10"
        Me.Text10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text10.Size = New System.Drawing.Size(26, 15)
        Me.Text10.TabIndex = 101
        Me.Text10.TabStop = False
        Me.Text10.Text = "%"
        '
        'Text11
        '
        Me.Text11.AcceptsReturn = True
        Me.Text11.AutoSize = False
        Me.Text11.BackColor = System.Drawing.Color.Black
        Me.Text11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Text11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text11.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Text11.ForeColor = System.Drawing.Color.White
        Me.Text11.Location = New System.Drawing.Point(205, 454)
        Me.Text11.MaxLength = 0
        Me.Text11.Name = "Text11"
        Me.Text11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text11.Size = New System.Drawing.Size(26, 15)
        Me.Text11.TabIndex = 100
        Me.Text11.TabStop = False
        Me.Text11.Text = "MB"
        '
        'Text9
        '
        Me.Text9.AcceptsReturn = True
        Me.Text9.AutoSize = False
        Me.Text9.BackColor = System.Drawing.Color.Black
        Me.Text9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Text9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text9.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Text9.ForeColor = System.Drawing.Color.White
        Me.Text9.Location = New System.Drawing.Point(205, 423)
        Me.Text9.MaxLength = 0
        Me.Text9.Name = "Text9"
        Me.Text9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text9.Size = New System.Drawing.Size(26, 15)
        Me.Text9.TabIndex = 99
        Me.Text9.TabStop = False
        Me.Text9.Text = "MB"
        '
        'Text8
        '
        Me.Text8.AcceptsReturn = True
        Me.Text8.AutoSize = False
        Me.Text8.BackColor = System.Drawing.Color.Black
        Me.Text8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Text8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text8.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Text8.ForeColor = System.Drawing.Color.White
        Me.Text8.Location = New System.Drawing.Point(205, 409)
        Me.Text8.MaxLength = 0
        Me.Text8.Name = "Text8"
        Me.Text8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text8.Size = New System.Drawing.Size(26, 15)
        Me.Text8.TabIndex = 98
        Me.Text8.TabStop = False
        Me.Text8.Text = "MB"
        '
        'Text7
        '
        Me.Text7.AcceptsReturn = True
        Me.Text7.AutoSize = False
        Me.Text7.BackColor = System.Drawing.Color.Black
        Me.Text7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Text7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text7.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Text7.ForeColor = System.Drawing.Color.White
        Me.Text7.Location = New System.Drawing.Point(205, 394)
        Me.Text7.MaxLength = 0
        Me.Text7.Name = "Text7"
        Me.Text7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text7.Size = New System.Drawing.Size(26, 15)
        Me.Text7.TabIndex = 97
        Me.Text7.TabStop = False
        Me.Text7.Text = "MB"
        '
        'Text6
        '
        Me.Text6.AcceptsReturn = True
        Me.Text6.AutoSize = False
        Me.Text6.BackColor = System.Drawing.Color.Black
        Me.Text6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Text6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text6.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Text6.ForeColor = System.Drawing.Color.White
        Me.Text6.Location = New System.Drawing.Point(205, 379)
        Me.Text6.MaxLength = 0
        Me.Text6.Name = "Text6"
        Me.Text6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text6.Size = New System.Drawing.Size(26, 15)
        Me.Text6.TabIndex = 96
        Me.Text6.TabStop = False
        Me.Text6.Text = "MB"
        '
        'lblNumDeleted
        '
        Me.lblNumDeleted.BackColor = System.Drawing.SystemColors.Control
        Me.lblNumDeleted.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNumDeleted.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumDeleted.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNumDeleted.Image = CType(resources.GetObject("lblNumDeleted.Image"), System.Drawing.Image)
        Me.lblNumDeleted.Location = New System.Drawing.Point(409, 220)
        Me.lblNumDeleted.Name = "lblNumDeleted"
        Me.lblNumDeleted.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNumDeleted.Size = New System.Drawing.Size(118, 14)
        Me.lblNumDeleted.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblNumDeleted.TabIndex = 93
        Me.lblNumDeleted.TabStop = False
        '
        'lblCookies
        '
        Me.lblCookies.BackColor = System.Drawing.SystemColors.Control
        Me.lblCookies.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCookies.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCookies.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCookies.Image = CType(resources.GetObject("lblCookies.Image"), System.Drawing.Image)
        Me.lblCookies.Location = New System.Drawing.Point(409, 155)
        Me.lblCookies.Name = "lblCookies"
        Me.lblCookies.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCookies.Size = New System.Drawing.Size(138, 16)
        Me.lblCookies.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblCookies.TabIndex = 91
        Me.lblCookies.TabStop = False
        '
        'lblPatches
        '
        Me.lblPatches.BackColor = System.Drawing.SystemColors.Control
        Me.lblPatches.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPatches.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPatches.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPatches.Image = CType(resources.GetObject("lblPatches.Image"), System.Drawing.Image)
        Me.lblPatches.Location = New System.Drawing.Point(409, 171)
        Me.lblPatches.Name = "lblPatches"
        Me.lblPatches.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPatches.Size = New System.Drawing.Size(138, 16)
        Me.lblPatches.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblPatches.TabIndex = 90
        Me.lblPatches.TabStop = False
        '
        'lblCache
        '
        Me.lblCache.BackColor = System.Drawing.SystemColors.Control
        Me.lblCache.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCache.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCache.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCache.Image = CType(resources.GetObject("lblCache.Image"), System.Drawing.Image)
        Me.lblCache.Location = New System.Drawing.Point(409, 139)
        Me.lblCache.Name = "lblCache"
        Me.lblCache.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCache.Size = New System.Drawing.Size(138, 16)
        Me.lblCache.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblCache.TabIndex = 87
        Me.lblCache.TabStop = False
        '
        'Picture13
        '
        Me.Picture13.BackColor = System.Drawing.SystemColors.Control
        Me.Picture13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture13.Image = CType(resources.GetObject("Picture13.Image"), System.Drawing.Image)
        Me.Picture13.Location = New System.Drawing.Point(207, 240)
        Me.Picture13.Name = "Picture13"
        Me.Picture13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture13.Size = New System.Drawing.Size(138, 16)
        Me.Picture13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture13.TabIndex = 81
        Me.Picture13.TabStop = False
        Me.Picture13.Visible = False
        '
        'lblUninstallers
        '
        Me.lblUninstallers.BackColor = System.Drawing.SystemColors.Control
        Me.lblUninstallers.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUninstallers.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUninstallers.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUninstallers.Image = CType(resources.GetObject("lblUninstallers.Image"), System.Drawing.Image)
        Me.lblUninstallers.Location = New System.Drawing.Point(207, 171)
        Me.lblUninstallers.Name = "lblUninstallers"
        Me.lblUninstallers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUninstallers.Size = New System.Drawing.Size(138, 16)
        Me.lblUninstallers.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblUninstallers.TabIndex = 80
        Me.lblUninstallers.TabStop = False
        '
        'lblActiveX
        '
        Me.lblActiveX.BackColor = System.Drawing.SystemColors.Control
        Me.lblActiveX.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblActiveX.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActiveX.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblActiveX.Image = CType(resources.GetObject("lblActiveX.Image"), System.Drawing.Image)
        Me.lblActiveX.Location = New System.Drawing.Point(406, 292)
        Me.lblActiveX.Name = "lblActiveX"
        Me.lblActiveX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblActiveX.Size = New System.Drawing.Size(138, 16)
        Me.lblActiveX.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblActiveX.TabIndex = 79
        Me.lblActiveX.TabStop = False
        Me.lblActiveX.Visible = False
        '
        'lblFontKeys
        '
        Me.lblFontKeys.BackColor = System.Drawing.SystemColors.Control
        Me.lblFontKeys.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFontKeys.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFontKeys.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFontKeys.Image = CType(resources.GetObject("lblFontKeys.Image"), System.Drawing.Image)
        Me.lblFontKeys.Location = New System.Drawing.Point(207, 155)
        Me.lblFontKeys.Name = "lblFontKeys"
        Me.lblFontKeys.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFontKeys.Size = New System.Drawing.Size(138, 16)
        Me.lblFontKeys.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblFontKeys.TabIndex = 78
        Me.lblFontKeys.TabStop = False
        '
        'lblAppPaths
        '
        Me.lblAppPaths.BackColor = System.Drawing.SystemColors.Control
        Me.lblAppPaths.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAppPaths.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAppPaths.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAppPaths.Image = CType(resources.GetObject("lblAppPaths.Image"), System.Drawing.Image)
        Me.lblAppPaths.Location = New System.Drawing.Point(207, 139)
        Me.lblAppPaths.Name = "lblAppPaths"
        Me.lblAppPaths.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAppPaths.Size = New System.Drawing.Size(138, 16)
        Me.lblAppPaths.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblAppPaths.TabIndex = 77
        Me.lblAppPaths.TabStop = False
        '
        'Picture8
        '
        Me.Picture8.BackColor = System.Drawing.SystemColors.Control
        Me.Picture8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture8.Image = CType(resources.GetObject("Picture8.Image"), System.Drawing.Image)
        Me.Picture8.Location = New System.Drawing.Point(4, 340)
        Me.Picture8.Name = "Picture8"
        Me.Picture8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture8.Size = New System.Drawing.Size(228, 18)
        Me.Picture8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture8.TabIndex = 76
        Me.Picture8.TabStop = False
        '
        'Picture7
        '
        Me.Picture7.BackColor = System.Drawing.SystemColors.Control
        Me.Picture7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture7.Image = CType(resources.GetObject("Picture7.Image"), System.Drawing.Image)
        Me.Picture7.Location = New System.Drawing.Point(4, 380)
        Me.Picture7.Name = "Picture7"
        Me.Picture7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture7.Size = New System.Drawing.Size(90, 14)
        Me.Picture7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture7.TabIndex = 75
        Me.Picture7.TabStop = False
        '
        'Picture5
        '
        Me.Picture5.BackColor = System.Drawing.SystemColors.Control
        Me.Picture5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture5.Image = CType(resources.GetObject("Picture5.Image"), System.Drawing.Image)
        Me.Picture5.Location = New System.Drawing.Point(4, 395)
        Me.Picture5.Name = "Picture5"
        Me.Picture5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture5.Size = New System.Drawing.Size(90, 14)
        Me.Picture5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture5.TabIndex = 73
        Me.Picture5.TabStop = False
        '
        'Picture4
        '
        Me.Picture4.BackColor = System.Drawing.SystemColors.Control
        Me.Picture4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture4.Image = CType(resources.GetObject("Picture4.Image"), System.Drawing.Image)
        Me.Picture4.Location = New System.Drawing.Point(4, 410)
        Me.Picture4.Name = "Picture4"
        Me.Picture4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture4.Size = New System.Drawing.Size(90, 14)
        Me.Picture4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture4.TabIndex = 72
        Me.Picture4.TabStop = False
        '
        'Picture3
        '
        Me.Picture3.BackColor = System.Drawing.SystemColors.Control
        Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture3.Image = CType(resources.GetObject("Picture3.Image"), System.Drawing.Image)
        Me.Picture3.Location = New System.Drawing.Point(4, 425)
        Me.Picture3.Name = "Picture3"
        Me.Picture3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture3.Size = New System.Drawing.Size(90, 14)
        Me.Picture3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture3.TabIndex = 71
        Me.Picture3.TabStop = False
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.SystemColors.Control
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture2.Image = CType(resources.GetObject("Picture2.Image"), System.Drawing.Image)
        Me.Picture2.Location = New System.Drawing.Point(4, 440)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(90, 14)
        Me.Picture2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture2.TabIndex = 70
        Me.Picture2.TabStop = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Image = CType(resources.GetObject("Picture1.Image"), System.Drawing.Image)
        Me.Picture1.Location = New System.Drawing.Point(4, 455)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(90, 14)
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture1.TabIndex = 69
        Me.Picture1.TabStop = False
        '
        'txtInfo
        '
        Me.txtInfo.AcceptsReturn = True
        Me.txtInfo.AutoSize = False
        Me.txtInfo.BackColor = System.Drawing.SystemColors.Window
        Me.txtInfo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInfo.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtInfo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInfo.Location = New System.Drawing.Point(246, 391)
        Me.txtInfo.MaxLength = 0
        Me.txtInfo.Multiline = True
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtInfo.Size = New System.Drawing.Size(350, 68)
        Me.txtInfo.TabIndex = 68
        Me.txtInfo.TabStop = False
        Me.txtInfo.Text = ""
        '
        'txtStatus2
        '
        Me.txtStatus2.AcceptsReturn = True
        Me.txtStatus2.AutoSize = False
        Me.txtStatus2.BackColor = System.Drawing.SystemColors.Window
        Me.txtStatus2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStatus2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtStatus2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStatus2.Location = New System.Drawing.Point(246, 357)
        Me.txtStatus2.MaxLength = 0
        Me.txtStatus2.Name = "txtStatus2"
        Me.txtStatus2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStatus2.Size = New System.Drawing.Size(350, 16)
        Me.txtStatus2.TabIndex = 67
        Me.txtStatus2.TabStop = False
        Me.txtStatus2.Text = ""
        '
        'txtSysInfoOS
        '
        Me.txtSysInfoOS.AcceptsReturn = True
        Me.txtSysInfoOS.AutoSize = False
        Me.txtSysInfoOS.BackColor = System.Drawing.Color.Black
        Me.txtSysInfoOS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSysInfoOS.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtSysInfoOS.ForeColor = System.Drawing.Color.White
        Me.txtSysInfoOS.Location = New System.Drawing.Point(4, 360)
        Me.txtSysInfoOS.MaxLength = 0
        Me.txtSysInfoOS.Multiline = True
        Me.txtSysInfoOS.Name = "txtSysInfoOS"
        Me.txtSysInfoOS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSysInfoOS.Size = New System.Drawing.Size(228, 18)
        Me.txtSysInfoOS.TabIndex = 66
        Me.txtSysInfoOS.TabStop = False
        Me.txtSysInfoOS.Text = "Operating System"
        Me.txtSysInfoOS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HDSpaceCleaned
        '
        Me.HDSpaceCleaned.AcceptsReturn = True
        Me.HDSpaceCleaned.AutoSize = False
        Me.HDSpaceCleaned.BackColor = System.Drawing.Color.Black
        Me.HDSpaceCleaned.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HDSpaceCleaned.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.HDSpaceCleaned.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.HDSpaceCleaned.ForeColor = System.Drawing.Color.White
        Me.HDSpaceCleaned.Location = New System.Drawing.Point(94, 395)
        Me.HDSpaceCleaned.MaxLength = 0
        Me.HDSpaceCleaned.Name = "HDSpaceCleaned"
        Me.HDSpaceCleaned.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HDSpaceCleaned.Size = New System.Drawing.Size(110, 15)
        Me.HDSpaceCleaned.TabIndex = 65
        Me.HDSpaceCleaned.TabStop = False
        Me.HDSpaceCleaned.Text = "0"
        Me.HDSpaceCleaned.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SysInfoHDFree
        '
        Me.SysInfoHDFree.AcceptsReturn = True
        Me.SysInfoHDFree.AutoSize = False
        Me.SysInfoHDFree.BackColor = System.Drawing.Color.Black
        Me.SysInfoHDFree.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SysInfoHDFree.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SysInfoHDFree.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.SysInfoHDFree.ForeColor = System.Drawing.Color.White
        Me.SysInfoHDFree.Location = New System.Drawing.Point(94, 425)
        Me.SysInfoHDFree.MaxLength = 0
        Me.SysInfoHDFree.Name = "SysInfoHDFree"
        Me.SysInfoHDFree.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SysInfoHDFree.Size = New System.Drawing.Size(110, 15)
        Me.SysInfoHDFree.TabIndex = 64
        Me.SysInfoHDFree.TabStop = False
        Me.SysInfoHDFree.Text = "0"
        Me.SysInfoHDFree.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SysInfoHDPF
        '
        Me.SysInfoHDPF.AcceptsReturn = True
        Me.SysInfoHDPF.AutoSize = False
        Me.SysInfoHDPF.BackColor = System.Drawing.Color.Black
        Me.SysInfoHDPF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SysInfoHDPF.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SysInfoHDPF.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.SysInfoHDPF.ForeColor = System.Drawing.Color.White
        Me.SysInfoHDPF.Location = New System.Drawing.Point(94, 440)
        Me.SysInfoHDPF.MaxLength = 0
        Me.SysInfoHDPF.Name = "SysInfoHDPF"
        Me.SysInfoHDPF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SysInfoHDPF.Size = New System.Drawing.Size(110, 15)
        Me.SysInfoHDPF.TabIndex = 63
        Me.SysInfoHDPF.TabStop = False
        Me.SysInfoHDPF.Text = "0"
        Me.SysInfoHDPF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SysInfoRAM
        '
        Me.SysInfoRAM.AcceptsReturn = True
        Me.SysInfoRAM.AutoSize = False
        Me.SysInfoRAM.BackColor = System.Drawing.Color.Black
        Me.SysInfoRAM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SysInfoRAM.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SysInfoRAM.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.SysInfoRAM.ForeColor = System.Drawing.Color.White
        Me.SysInfoRAM.Location = New System.Drawing.Point(94, 455)
        Me.SysInfoRAM.MaxLength = 0
        Me.SysInfoRAM.Name = "SysInfoRAM"
        Me.SysInfoRAM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SysInfoRAM.Size = New System.Drawing.Size(110, 15)
        Me.SysInfoRAM.TabIndex = 62
        Me.SysInfoRAM.TabStop = False
        Me.SysInfoRAM.Text = "0"
        Me.SysInfoRAM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SysInfoHD
        '
        Me.SysInfoHD.AcceptsReturn = True
        Me.SysInfoHD.AutoSize = False
        Me.SysInfoHD.BackColor = System.Drawing.Color.Black
        Me.SysInfoHD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SysInfoHD.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SysInfoHD.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.SysInfoHD.ForeColor = System.Drawing.Color.White
        Me.SysInfoHD.Location = New System.Drawing.Point(94, 380)
        Me.SysInfoHD.MaxLength = 0
        Me.SysInfoHD.Name = "SysInfoHD"
        Me.SysInfoHD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SysInfoHD.Size = New System.Drawing.Size(110, 15)
        Me.SysInfoHD.TabIndex = 61
        Me.SysInfoHD.TabStop = False
        Me.SysInfoHD.Text = "0"
        Me.SysInfoHD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SysInfoHDUsed
        '
        Me.SysInfoHDUsed.AcceptsReturn = True
        Me.SysInfoHDUsed.AutoSize = False
        Me.SysInfoHDUsed.BackColor = System.Drawing.Color.Black
        Me.SysInfoHDUsed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SysInfoHDUsed.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SysInfoHDUsed.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.SysInfoHDUsed.ForeColor = System.Drawing.Color.White
        Me.SysInfoHDUsed.Location = New System.Drawing.Point(94, 410)
        Me.SysInfoHDUsed.MaxLength = 0
        Me.SysInfoHDUsed.Name = "SysInfoHDUsed"
        Me.SysInfoHDUsed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SysInfoHDUsed.Size = New System.Drawing.Size(110, 15)
        Me.SysInfoHDUsed.TabIndex = 60
        Me.SysInfoHDUsed.TabStop = False
        Me.SysInfoHDUsed.Text = "0"
        Me.SysInfoHDUsed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMainStatus
        '
        Me.txtMainStatus.AcceptsReturn = True
        Me.txtMainStatus.AutoSize = False
        Me.txtMainStatus.BackColor = System.Drawing.SystemColors.Window
        Me.txtMainStatus.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMainStatus.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtMainStatus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMainStatus.Location = New System.Drawing.Point(246, 340)
        Me.txtMainStatus.MaxLength = 0
        Me.txtMainStatus.Name = "txtMainStatus"
        Me.txtMainStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMainStatus.Size = New System.Drawing.Size(350, 16)
        Me.txtMainStatus.TabIndex = 59
        Me.txtMainStatus.TabStop = False
        Me.txtMainStatus.Text = ""
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.SystemColors.Control
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.Location = New System.Drawing.Point(400, 47)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnHelp.Size = New System.Drawing.Size(196, 22)
        Me.btnHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnHelp.TabIndex = 57
        Me.btnHelp.TabStop = False
        '
        'btnRunMC
        '
        Me.btnRunMC.BackColor = System.Drawing.SystemColors.Control
        Me.btnRunMC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRunMC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRunMC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRunMC.Image = CType(resources.GetObject("btnRunMC.Image"), System.Drawing.Image)
        Me.btnRunMC.Location = New System.Drawing.Point(202, 47)
        Me.btnRunMC.Name = "btnRunMC"
        Me.btnRunMC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnRunMC.Size = New System.Drawing.Size(196, 22)
        Me.btnRunMC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnRunMC.TabIndex = 53
        Me.btnRunMC.TabStop = False
        '
        'btnRegister
        '
        Me.btnRegister.BackColor = System.Drawing.SystemColors.Control
        Me.btnRegister.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRegister.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegister.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRegister.Image = CType(resources.GetObject("btnRegister.Image"), System.Drawing.Image)
        Me.btnRegister.Location = New System.Drawing.Point(4, 47)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnRegister.Size = New System.Drawing.Size(196, 22)
        Me.btnRegister.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnRegister.TabIndex = 55
        Me.btnRegister.TabStop = False
        '
        'btnOnlineResources
        '
        Me.btnOnlineResources.BackColor = System.Drawing.SystemColors.Control
        Me.btnOnlineResources.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOnlineResources.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOnlineResources.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnOnlineResources.Image = CType(resources.GetObject("btnOnlineResources.Image"), System.Drawing.Image)
        Me.btnOnlineResources.Location = New System.Drawing.Point(202, 72)
        Me.btnOnlineResources.Name = "btnOnlineResources"
        Me.btnOnlineResources.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnOnlineResources.Size = New System.Drawing.Size(196, 22)
        Me.btnOnlineResources.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnOnlineResources.TabIndex = 51
        Me.btnOnlineResources.TabStop = False
        '
        'btnSIHomePage
        '
        Me.btnSIHomePage.BackColor = System.Drawing.SystemColors.Control
        Me.btnSIHomePage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSIHomePage.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSIHomePage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSIHomePage.Image = CType(resources.GetObject("btnSIHomePage.Image"), System.Drawing.Image)
        Me.btnSIHomePage.Location = New System.Drawing.Point(4, 72)
        Me.btnSIHomePage.Name = "btnSIHomePage"
        Me.btnSIHomePage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnSIHomePage.Size = New System.Drawing.Size(196, 22)
        Me.btnSIHomePage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnSIHomePage.TabIndex = 50
        Me.btnSIHomePage.TabStop = False
        '
        'imgBanner
        '
        Me.imgBanner.BackColor = System.Drawing.SystemColors.Control
        Me.imgBanner.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgBanner.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.imgBanner.ForeColor = System.Drawing.SystemColors.ControlText
        Me.imgBanner.Image = CType(resources.GetObject("imgBanner.Image"), System.Drawing.Image)
        Me.imgBanner.Location = New System.Drawing.Point(0, 3)
        Me.imgBanner.Name = "imgBanner"
        Me.imgBanner.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.imgBanner.Size = New System.Drawing.Size(592, 40)
        Me.imgBanner.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBanner.TabIndex = 49
        Me.imgBanner.TabStop = False
        '
        'btnStopCheckup
        '
        Me.btnStopCheckup.BackColor = System.Drawing.SystemColors.Control
        Me.btnStopCheckup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStopCheckup.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStopCheckup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnStopCheckup.Image = CType(resources.GetObject("btnStopCheckup.Image"), System.Drawing.Image)
        Me.btnStopCheckup.Location = New System.Drawing.Point(202, 47)
        Me.btnStopCheckup.Name = "btnStopCheckup"
        Me.btnStopCheckup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnStopCheckup.Size = New System.Drawing.Size(196, 22)
        Me.btnStopCheckup.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnStopCheckup.TabIndex = 56
        Me.btnStopCheckup.TabStop = False
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.Color.White
        Me.Line3.Location = New System.Drawing.Point(240, 335)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(1, 141)
        Me.Line3.TabIndex = 126
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.White
        Me.Line2.Location = New System.Drawing.Point(4, 335)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(592, 1)
        Me.Line2.TabIndex = 127
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.White
        Me.Line1.Location = New System.Drawing.Point(4, 119)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(592, 1)
        Me.Line1.TabIndex = 128
        '
        'barProgressMain
        '
        Me.barProgressMain.Location = New System.Drawing.Point(6, 97)
        Me.barProgressMain.Name = "barProgressMain"
        Me.barProgressMain.Size = New System.Drawing.Size(14, 13)
        Me.barProgressMain.TabIndex = 129
        Me.barProgressMain.Visible = False
        '
        'barProgress
        '
        Me.barProgress.Location = New System.Drawing.Point(24, 99)
        Me.barProgress.Name = "barProgress"
        Me.barProgress.Size = New System.Drawing.Size(11, 10)
        Me.barProgress.TabIndex = 130
        '
        'btnUpdates
        '
        Me.btnUpdates.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdates.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUpdates.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdates.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnUpdates.Image = CType(resources.GetObject("btnUpdates.Image"), System.Drawing.Image)
        Me.btnUpdates.Location = New System.Drawing.Point(400, 72)
        Me.btnUpdates.Name = "btnUpdates"
        Me.btnUpdates.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnUpdates.Size = New System.Drawing.Size(196, 22)
        Me.btnUpdates.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnUpdates.TabIndex = 131
        Me.btnUpdates.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'lblTempFiles
        '
        Me.lblTempFiles.BackColor = System.Drawing.SystemColors.Control
        Me.lblTempFiles.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTempFiles.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTempFiles.Image = CType(resources.GetObject("lblTempFiles.Image"), System.Drawing.Image)
        Me.lblTempFiles.Location = New System.Drawing.Point(410, 203)
        Me.lblTempFiles.Name = "lblTempFiles"
        Me.lblTempFiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTempFiles.Size = New System.Drawing.Size(124, 16)
        Me.lblTempFiles.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblTempFiles.TabIndex = 88
        Me.lblTempFiles.TabStop = False
        '
        'imgPleaseWait
        '
        Me.imgPleaseWait.BackColor = System.Drawing.SystemColors.Control
        Me.imgPleaseWait.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgPleaseWait.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.imgPleaseWait.ForeColor = System.Drawing.SystemColors.ControlText
        Me.imgPleaseWait.Image = CType(resources.GetObject("imgPleaseWait.Image"), System.Drawing.Image)
        Me.imgPleaseWait.Location = New System.Drawing.Point(4, 3)
        Me.imgPleaseWait.Name = "imgPleaseWait"
        Me.imgPleaseWait.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.imgPleaseWait.Size = New System.Drawing.Size(592, 40)
        Me.imgPleaseWait.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPleaseWait.TabIndex = 132
        Me.imgPleaseWait.TabStop = False
        '
        'MCHEForm
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(600, 480)
        Me.Controls.Add(Me.imgPleaseWait)
        Me.Controls.Add(Me.btnUpdates)
        Me.Controls.Add(Me.barProgress)
        Me.Controls.Add(Me.barProgressMain)
        Me.Controls.Add(Me._picInfoBox_8)
        Me.Controls.Add(Me._picInfoBox_7)
        Me.Controls.Add(Me._picInfoBox_6)
        Me.Controls.Add(Me._picInfoBox_5)
        Me.Controls.Add(Me._picInfoBox_4)
        Me.Controls.Add(Me._picInfoBox_3)
        Me.Controls.Add(Me._picInfoBox_2)
        Me.Controls.Add(Me._picInfoBox_1)
        Me.Controls.Add(Me._picInfoBox_0)
        Me.Controls.Add(Me.imgBanner)
        Me.Controls.Add(Me.lblOverallProgress)
        Me.Controls.Add(Me.lblTaskProgress)
        Me.Controls.Add(Me.txtStatus3)
        Me.Controls.Add(Me.ctEmptyRecycleBin)
        Me.Controls.Add(Me.ctClearInetHistory)
        Me.Controls.Add(Me.Text10)
        Me.Controls.Add(Me.Text11)
        Me.Controls.Add(Me.Text9)
        Me.Controls.Add(Me.Text8)
        Me.Controls.Add(Me.Text7)
        Me.Controls.Add(Me.Text6)
        Me.Controls.Add(Me.txtSpywareRegKeys)
        Me.Controls.Add(Me.txtSpywareFiles)
        Me.Controls.Add(Me.txtSysInfoOS)
        Me.Controls.Add(Me.HDSpaceCleaned)
        Me.Controls.Add(Me.SysInfoHDFree)
        Me.Controls.Add(Me.SysInfoHDPF)
        Me.Controls.Add(Me.SysInfoRAM)
        Me.Controls.Add(Me.SysInfoHD)
        Me.Controls.Add(Me.SysInfoHDUsed)
        Me.Controls.Add(Me.txtSpywareProcesses)
        Me.Controls.Add(Me.txtSpywareRegVals)
        Me.Controls.Add(Me.txtSpywareFolders)
        Me.Controls.Add(Me.ctClearRecent)
        Me.Controls.Add(Me.ctClearTypedURLs)
        Me.Controls.Add(Me.txtFilesDeleted)
        Me.Controls.Add(Me.txtFontFiles)
        Me.Controls.Add(Me.txtClnUninstall)
        Me.Controls.Add(Me.txtDelCookies)
        Me.Controls.Add(Me.txtTempINet)
        Me.Controls.Add(Me.txtClnTemp)
        Me.Controls.Add(Me.ctDeletedActiveX)
        Me.Controls.Add(Me.ctDeletedUninstalls)
        Me.Controls.Add(Me.ctDeletedFontEntries)
        Me.Controls.Add(Me.ctDeletedAppPaths)
        Me.Controls.Add(Me.txtBlockedDomains)
        Me.Controls.Add(Me.txtBlockedIPs)
        Me.Controls.Add(Me.txtBlockedP3P)
        Me.Controls.Add(Me.txtBlockedActiveX)
        Me.Controls.Add(Me.txtBlockedSpyware)
        Me.Controls.Add(Me.txtInfo)
        Me.Controls.Add(Me.txtStatus2)
        Me.Controls.Add(Me.txtMainStatus)
        Me.Controls.Add(Me.chkEmptyRecycleBin)
        Me.Controls.Add(Me.chkRemoveSpyware)
        Me.Controls.Add(Me.chkBlockSpyware)
        Me.Controls.Add(Me.chkFontFiles)
        Me.Controls.Add(Me.chkClnUninstall)
        Me.Controls.Add(Me.chkTempINet)
        Me.Controls.Add(Me.chkScanRegUninstall)
        Me.Controls.Add(Me.chkScanRegFonts)
        Me.Controls.Add(Me.chkScanRegAppPaths)
        Me.Controls.Add(Me.lblHDCleanup)
        Me.Controls.Add(Me.lblRegistryCleanup)
        Me.Controls.Add(Me.lblSpywareRemoval)
        Me.Controls.Add(Me.lblSpywareProtection)
        Me.Controls.Add(Me.Picture35)
        Me.Controls.Add(Me.btnViewLog)
        Me.Controls.Add(Me.chkRunOnce)
        Me.Controls.Add(Me.lblRecyler)
        Me.Controls.Add(Me.chkClearINetHistory)
        Me.Controls.Add(Me.Picture33)
        Me.Controls.Add(Me.lblSpywareKeys)
        Me.Controls.Add(Me.lblSpywareValues)
        Me.Controls.Add(Me.lblSpywareFolders)
        Me.Controls.Add(Me.lblSpywareProcesses)
        Me.Controls.Add(Me.lblSpywareFiles)
        Me.Controls.Add(Me.lblTypedURLs)
        Me.Controls.Add(Me.lblRecentFiles)
        Me.Controls.Add(Me.lblNumDeleted)
        Me.Controls.Add(Me.lblCookies)
        Me.Controls.Add(Me.lblPatches)
        Me.Controls.Add(Me.lblTempFiles)
        Me.Controls.Add(Me.lblCache)
        Me.Controls.Add(Me.lblBlockedSpyware)
        Me.Controls.Add(Me.lblBlockedIPs)
        Me.Controls.Add(Me.lblBlockedP3P)
        Me.Controls.Add(Me.lblBlockedActiveX)
        Me.Controls.Add(Me.lblBlockedDomains)
        Me.Controls.Add(Me.Picture13)
        Me.Controls.Add(Me.lblUninstallers)
        Me.Controls.Add(Me.lblActiveX)
        Me.Controls.Add(Me.lblFontKeys)
        Me.Controls.Add(Me.lblAppPaths)
        Me.Controls.Add(Me.Picture8)
        Me.Controls.Add(Me.Picture7)
        Me.Controls.Add(Me.Picture5)
        Me.Controls.Add(Me.Picture4)
        Me.Controls.Add(Me.Picture3)
        Me.Controls.Add(Me.Picture2)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnRunMC)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.btnShowAdvanced)
        Me.Controls.Add(Me.btnOnlineResources)
        Me.Controls.Add(Me.btnSIHomePage)
        Me.Controls.Add(Me.chkClearRecent)
        Me.Controls.Add(Me.chkClearTypedURLs)
        Me.Controls.Add(Me.chkDelCookies)
        Me.Controls.Add(Me.chkClnTemp)
        Me.Controls.Add(Me.chkCLSIDs)
        Me.Controls.Add(Me.btnStopCheckup)
        Me.Controls.Add(Me.btnHideAdvanced)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Line1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MCHEForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Maintenance Checkup Home Edition 2005 - © 2005 Northwind Labs"
        CType(Me.picInfoBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
