Partial Class ActivateForm
#Region "Windows Form Designer generated code "
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ActivateForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnUpdateSubscription = New System.Windows.Forms.PictureBox
        Me.btnCloseForm = New System.Windows.Forms.PictureBox
        Me.btnHelp = New System.Windows.Forms.PictureBox
        Me.btnGrCloseForm = New System.Windows.Forms.PictureBox
        Me.btnGetSN = New System.Windows.Forms.PictureBox
        Me.btnGetAC = New System.Windows.Forms.PictureBox
        Me.btnGrGetAC = New System.Windows.Forms.PictureBox
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.txtActivateCode = New System.Windows.Forms.TextBox
        Me.txtSerial = New System.Windows.Forms.TextBox
        Me.mainLabel = New System.Windows.Forms.Label
        Me.lblAC = New System.Windows.Forms.Label
        Me.lblSN = New System.Windows.Forms.Label
        Me.btnGrActivateNow = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'btnUpdateSubscription
        '
        Me.btnUpdateSubscription.BackColor = System.Drawing.SystemColors.Window
        Me.btnUpdateSubscription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnUpdateSubscription.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUpdateSubscription.Enabled = False
        Me.btnUpdateSubscription.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateSubscription.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnUpdateSubscription.Image = CType(resources.GetObject("btnUpdateSubscription.Image"), System.Drawing.Image)
        Me.btnUpdateSubscription.Location = New System.Drawing.Point(331, 22)
        Me.btnUpdateSubscription.Name = "btnUpdateSubscription"
        Me.btnUpdateSubscription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnUpdateSubscription.Size = New System.Drawing.Size(40, 17)
        Me.btnUpdateSubscription.TabIndex = 12
        Me.btnUpdateSubscription.TabStop = False
        Me.btnUpdateSubscription.Visible = False
        '
        'btnCloseForm
        '
        Me.btnCloseForm.BackColor = System.Drawing.SystemColors.Window
        Me.btnCloseForm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnCloseForm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCloseForm.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCloseForm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnCloseForm.Image = CType(resources.GetObject("btnCloseForm.Image"), System.Drawing.Image)
        Me.btnCloseForm.Location = New System.Drawing.Point(226, 175)
        Me.btnCloseForm.Name = "btnCloseForm"
        Me.btnCloseForm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnCloseForm.Size = New System.Drawing.Size(220, 20)
        Me.btnCloseForm.TabIndex = 10
        Me.btnCloseForm.TabStop = False
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.SystemColors.Window
        Me.btnHelp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.Location = New System.Drawing.Point(4, 175)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnHelp.Size = New System.Drawing.Size(220, 20)
        Me.btnHelp.TabIndex = 11
        Me.btnHelp.TabStop = False
        '
        'btnGrCloseForm
        '
        Me.btnGrCloseForm.BackColor = System.Drawing.SystemColors.Window
        Me.btnGrCloseForm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnGrCloseForm.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnGrCloseForm.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrCloseForm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnGrCloseForm.Image = CType(resources.GetObject("btnGrCloseForm.Image"), System.Drawing.Image)
        Me.btnGrCloseForm.Location = New System.Drawing.Point(226, 175)
        Me.btnGrCloseForm.Name = "btnGrCloseForm"
        Me.btnGrCloseForm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnGrCloseForm.Size = New System.Drawing.Size(220, 20)
        Me.btnGrCloseForm.TabIndex = 9
        Me.btnGrCloseForm.TabStop = False
        '
        'btnGetSN
        '
        Me.btnGetSN.BackColor = System.Drawing.SystemColors.Window
        Me.btnGetSN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnGetSN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGetSN.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetSN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnGetSN.Image = CType(resources.GetObject("btnGetSN.Image"), System.Drawing.Image)
        Me.btnGetSN.Location = New System.Drawing.Point(293, 4)
        Me.btnGetSN.Name = "btnGetSN"
        Me.btnGetSN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnGetSN.Size = New System.Drawing.Size(35, 16)
        Me.btnGetSN.TabIndex = 8
        Me.btnGetSN.TabStop = False
        '
        'btnGetAC
        '
        Me.btnGetAC.BackColor = System.Drawing.SystemColors.Window
        Me.btnGetAC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnGetAC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGetAC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetAC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnGetAC.Image = CType(resources.GetObject("btnGetAC.Image"), System.Drawing.Image)
        Me.btnGetAC.Location = New System.Drawing.Point(331, 5)
        Me.btnGetAC.Name = "btnGetAC"
        Me.btnGetAC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnGetAC.Size = New System.Drawing.Size(35, 16)
        Me.btnGetAC.TabIndex = 7
        Me.btnGetAC.TabStop = False
        '
        'btnGrGetAC
        '
        Me.btnGrGetAC.BackColor = System.Drawing.SystemColors.Window
        Me.btnGrGetAC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnGrGetAC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGrGetAC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrGetAC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnGrGetAC.Image = CType(resources.GetObject("btnGrGetAC.Image"), System.Drawing.Image)
        Me.btnGrGetAC.Location = New System.Drawing.Point(295, 21)
        Me.btnGrGetAC.Name = "btnGrGetAC"
        Me.btnGrGetAC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnGrGetAC.Size = New System.Drawing.Size(35, 16)
        Me.btnGrGetAC.TabIndex = 6
        Me.btnGrGetAC.TabStop = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture1.Image = CType(resources.GetObject("Picture1.Image"), System.Drawing.Image)
        Me.Picture1.Location = New System.Drawing.Point(4, 50)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(130, 85)
        Me.Picture1.TabIndex = 5
        Me.Picture1.TabStop = False
        '
        'txtActivateCode
        '
        Me.txtActivateCode.AcceptsReturn = True
        Me.txtActivateCode.AutoSize = False
        Me.txtActivateCode.BackColor = System.Drawing.SystemColors.Window
        Me.txtActivateCode.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtActivateCode.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActivateCode.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtActivateCode.Location = New System.Drawing.Point(140, 25)
        Me.txtActivateCode.MaxLength = 0
        Me.txtActivateCode.Name = "txtActivateCode"
        Me.txtActivateCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtActivateCode.Size = New System.Drawing.Size(150, 18)
        Me.txtActivateCode.TabIndex = 2
        Me.txtActivateCode.Text = ""
        Me.txtActivateCode.Visible = False
        '
        'txtSerial
        '
        Me.txtSerial.AcceptsReturn = True
        Me.txtSerial.AutoSize = False
        Me.txtSerial.BackColor = System.Drawing.SystemColors.Window
        Me.txtSerial.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSerial.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerial.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSerial.Location = New System.Drawing.Point(140, 5)
        Me.txtSerial.MaxLength = 0
        Me.txtSerial.Name = "txtSerial"
        Me.txtSerial.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSerial.Size = New System.Drawing.Size(150, 18)
        Me.txtSerial.TabIndex = 1
        Me.txtSerial.Text = ""
        '
        'mainLabel
        '
        Me.mainLabel.BackColor = System.Drawing.Color.Black
        Me.mainLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.mainLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mainLabel.ForeColor = System.Drawing.Color.Yellow
        Me.mainLabel.Location = New System.Drawing.Point(140, 49)
        Me.mainLabel.Name = "mainLabel"
        Me.mainLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mainLabel.Size = New System.Drawing.Size(300, 126)
        Me.mainLabel.TabIndex = 4
        '
        'lblAC
        '
        Me.lblAC.BackColor = System.Drawing.Color.Black
        Me.lblAC.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAC.ForeColor = System.Drawing.Color.White
        Me.lblAC.Location = New System.Drawing.Point(4, 28)
        Me.lblAC.Name = "lblAC"
        Me.lblAC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAC.Size = New System.Drawing.Size(130, 14)
        Me.lblAC.TabIndex = 3
        Me.lblAC.Text = "Activation Code:"
        Me.lblAC.Visible = False
        '
        'lblSN
        '
        Me.lblSN.BackColor = System.Drawing.Color.Black
        Me.lblSN.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSN.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSN.ForeColor = System.Drawing.Color.White
        Me.lblSN.Location = New System.Drawing.Point(4, 8)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSN.Size = New System.Drawing.Size(130, 14)
        Me.lblSN.TabIndex = 0
        Me.lblSN.Text = "Serial Number:"
        '
        'btnGrActivateNow
        '
        Me.btnGrActivateNow.BackColor = System.Drawing.SystemColors.Window
        Me.btnGrActivateNow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnGrActivateNow.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnGrActivateNow.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrActivateNow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnGrActivateNow.Image = CType(resources.GetObject("btnGrActivateNow.Image"), System.Drawing.Image)
        Me.btnGrActivateNow.Location = New System.Drawing.Point(226, 175)
        Me.btnGrActivateNow.Name = "btnGrActivateNow"
        Me.btnGrActivateNow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnGrActivateNow.Size = New System.Drawing.Size(220, 20)
        Me.btnGrActivateNow.TabIndex = 13
        Me.btnGrActivateNow.TabStop = False
        '
        'ActivateForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(450, 200)
        Me.Controls.Add(Me.btnUpdateSubscription)
        Me.Controls.Add(Me.btnCloseForm)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnGrCloseForm)
        Me.Controls.Add(Me.btnGetSN)
        Me.Controls.Add(Me.btnGetAC)
        Me.Controls.Add(Me.btnGrGetAC)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.txtActivateCode)
        Me.Controls.Add(Me.txtSerial)
        Me.Controls.Add(Me.mainLabel)
        Me.Controls.Add(Me.lblAC)
        Me.Controls.Add(Me.lblSN)
        Me.Controls.Add(Me.btnGrActivateNow)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ActivateForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activate MCHE"
        Me.ResumeLayout(False)

    End Sub
	Public WithEvents btnUpdateSubscription As System.Windows.Forms.PictureBox
	Public WithEvents btnCloseForm As System.Windows.Forms.PictureBox
	Public WithEvents btnHelp As System.Windows.Forms.PictureBox
	Public WithEvents btnGrCloseForm As System.Windows.Forms.PictureBox
	Public WithEvents btnGetSN As System.Windows.Forms.PictureBox
	Public WithEvents btnGetAC As System.Windows.Forms.PictureBox
	Public WithEvents btnGrGetAC As System.Windows.Forms.PictureBox
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents txtActivateCode As System.Windows.Forms.TextBox
	Public WithEvents txtSerial As System.Windows.Forms.TextBox
	Public WithEvents mainLabel As System.Windows.Forms.Label
	Public WithEvents lblAC As System.Windows.Forms.Label
	Public WithEvents lblSN As System.Windows.Forms.Label
	Public WithEvents btnGrActivateNow As System.Windows.Forms.PictureBox
#End Region 
End Class
