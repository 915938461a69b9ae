Option Strict Off
Option Explicit On
Partial Class clsFrmUpdate
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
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
	Public WithEvents btnFTPClose As System.Windows.Forms.Button
	Public WithEvents btnFtpCancel As System.Windows.Forms.Button
	Public WithEvents ftpStatus As System.Windows.Forms.TextBox
	Friend WithEvents ftpProgress As System.Windows.Forms.ProgressBar
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(clsFrmUpdate))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnFTPClose = New System.Windows.Forms.Button
        Me.btnFtpCancel = New System.Windows.Forms.Button
        Me.ftpStatus = New System.Windows.Forms.TextBox
        Me.ftpProgress = New System.Windows.Forms.ProgressBar
        Me.btnGetUpdates = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnFTPClose
        '
        Me.btnFTPClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnFTPClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnFTPClose.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFTPClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnFTPClose.Location = New System.Drawing.Point(192, 96)
        Me.btnFTPClose.Name = "btnFTPClose"
        Me.btnFTPClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnFTPClose.Size = New System.Drawing.Size(100, 20)
        Me.btnFTPClose.TabIndex = 3
        Me.btnFTPClose.Text = "Close"
        Me.btnFTPClose.Visible = False
        '
        'btnFtpCancel
        '
        Me.btnFtpCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnFtpCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnFtpCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFtpCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnFtpCancel.Location = New System.Drawing.Point(88, 96)
        Me.btnFtpCancel.Name = "btnFtpCancel"
        Me.btnFtpCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnFtpCancel.Size = New System.Drawing.Size(100, 20)
        Me.btnFtpCancel.TabIndex = 1
        Me.btnFtpCancel.Text = "Cancel Update"
        Me.btnFtpCancel.Visible = False
        '
        'ftpStatus
        '
        Me.ftpStatus.AcceptsReturn = True
        Me.ftpStatus.AutoSize = False
        Me.ftpStatus.BackColor = System.Drawing.SystemColors.Window
        Me.ftpStatus.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ftpStatus.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ftpStatus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ftpStatus.Location = New System.Drawing.Point(4, 4)
        Me.ftpStatus.MaxLength = 0
        Me.ftpStatus.Multiline = True
        Me.ftpStatus.Name = "ftpStatus"
        Me.ftpStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ftpStatus.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ftpStatus.Size = New System.Drawing.Size(392, 70)
        Me.ftpStatus.TabIndex = 0
        Me.ftpStatus.Text = ""
        '
        'ftpProgress
        '
        Me.ftpProgress.Location = New System.Drawing.Point(4, 75)
        Me.ftpProgress.Name = "ftpProgress"
        Me.ftpProgress.Size = New System.Drawing.Size(392, 16)
        Me.ftpProgress.TabIndex = 4
        '
        'btnGetUpdates
        '
        Me.btnGetUpdates.BackColor = System.Drawing.SystemColors.Control
        Me.btnGetUpdates.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnGetUpdates.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetUpdates.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnGetUpdates.Location = New System.Drawing.Point(88, 96)
        Me.btnGetUpdates.Name = "btnGetUpdates"
        Me.btnGetUpdates.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnGetUpdates.Size = New System.Drawing.Size(100, 20)
        Me.btnGetUpdates.TabIndex = 5
        Me.btnGetUpdates.Text = "Get Updates"
        '
        'clsFrmUpdate
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(400, 129)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnGetUpdates)
        Me.Controls.Add(Me.ftpProgress)
        Me.Controls.Add(Me.btnFtpCancel)
        Me.Controls.Add(Me.ftpStatus)
        Me.Controls.Add(Me.btnFTPClose)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "clsFrmUpdate"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MCHE Update"
        Me.ResumeLayout(False)

    End Sub
	Public WithEvents btnGetUpdates As System.Windows.Forms.Button
#End Region 
End Class
