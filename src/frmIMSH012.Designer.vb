<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmIMSH012
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents txtCopyright As System.Windows.Forms.TextBox
	Friend WithEvents txtScreenshot3 As System.Windows.Forms.TextBox
	Friend WithEvents txtScreenshot2 As System.Windows.Forms.TextBox
	Friend WithEvents txtScreenshot1 As System.Windows.Forms.TextBox
	Friend WithEvents txtFilepath As System.Windows.Forms.TextBox
	Friend WithEvents txtInclude As System.Windows.Forms.TextBox
	Friend WithEvents txtEmail As System.Windows.Forms.TextBox
	Public WithEvents txtPhone As System.Windows.Forms.TextBox
	Public WithEvents lblPhone As System.Windows.Forms.TextBox
	Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	Friend WithEvents txtMenu As System.Windows.Forms.TextBox
	Friend WithEvents picMenu As System.Windows.Forms.PictureBox
	Public WithEvents picChat As System.Windows.Forms.PictureBox
	Public WithEvents txtChat As System.Windows.Forms.TextBox
	Public WithEvents picMark As System.Windows.Forms.PictureBox
	Public WithEvents txtMark As System.Windows.Forms.TextBox
	Public WithEvents picFuture As System.Windows.Forms.PictureBox
	Public WithEvents txtFuture As System.Windows.Forms.TextBox
	Public WithEvents txtGlimpses As System.Windows.Forms.TextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH012))
		Me.txtCopyright = New System.Windows.Forms.TextBox()
		Me.txtScreenshot3 = New System.Windows.Forms.TextBox()
		Me.txtScreenshot2 = New System.Windows.Forms.TextBox()
		Me.txtScreenshot1 = New System.Windows.Forms.TextBox()
		Me.txtFilepath = New System.Windows.Forms.TextBox()
		Me.txtInclude = New System.Windows.Forms.TextBox()
		Me.txtEmail = New System.Windows.Forms.TextBox()
		Me.txtPhone = New System.Windows.Forms.TextBox()
		Me.lblPhone = New System.Windows.Forms.TextBox()
		Me.txtMessage = New System.Windows.Forms.TextBox()
		Me.txtMenu = New System.Windows.Forms.TextBox()
		Me.picMenu = New System.Windows.Forms.PictureBox()
		Me.picChat = New System.Windows.Forms.PictureBox()
		Me.txtChat = New System.Windows.Forms.TextBox()
		Me.picMark = New System.Windows.Forms.PictureBox()
		Me.txtMark = New System.Windows.Forms.TextBox()
		Me.picFuture = New System.Windows.Forms.PictureBox()
		Me.txtFuture = New System.Windows.Forms.TextBox()
		Me.txtGlimpses = New System.Windows.Forms.TextBox()
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picChat, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picMark, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picFuture, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'txtCopyright
		'
		Me.txtCopyright.AcceptsReturn = True
		Me.txtCopyright.BackColor = System.Drawing.SystemColors.Window
		Me.txtCopyright.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCopyright.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCopyright.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCopyright.Location = New System.Drawing.Point(102, 316)
		Me.txtCopyright.MaxLength = 0
		Me.txtCopyright.Multiline = True
		Me.txtCopyright.Name = "txtCopyright"
		Me.txtCopyright.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCopyright.Size = New System.Drawing.Size(669, 33)
		Me.txtCopyright.TabIndex = 543
		Me.txtCopyright.TabStop = False
		'
		'txtScreenshot3
		'
		Me.txtScreenshot3.BackColor = System.Drawing.Color.White
		Me.txtScreenshot3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtScreenshot3.ForeColor = System.Drawing.Color.Black
		Me.txtScreenshot3.Location = New System.Drawing.Point(102, 225)
		Me.txtScreenshot3.Name = "txtScreenshot3"
		Me.txtScreenshot3.Size = New System.Drawing.Size(669, 29)
		Me.txtScreenshot3.TabIndex = 542
		Me.txtScreenshot3.Text = "Save the file and attach it to the email. We prefer .jpgs "
		'
		'txtScreenshot2
		'
		Me.txtScreenshot2.BackColor = System.Drawing.Color.White
		Me.txtScreenshot2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtScreenshot2.ForeColor = System.Drawing.Color.Black
		Me.txtScreenshot2.Location = New System.Drawing.Point(102, 180)
		Me.txtScreenshot2.Name = "txtScreenshot2"
		Me.txtScreenshot2.Size = New System.Drawing.Size(669, 29)
		Me.txtScreenshot2.TabIndex = 541
		Me.txtScreenshot2.Text = "and PrtScrn keys at the same time; open Paint and click Paste"
		'
		'txtScreenshot1
		'
		Me.txtScreenshot1.BackColor = System.Drawing.Color.White
		Me.txtScreenshot1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtScreenshot1.ForeColor = System.Drawing.Color.Black
		Me.txtScreenshot1.Location = New System.Drawing.Point(102, 139)
		Me.txtScreenshot1.Name = "txtScreenshot1"
		Me.txtScreenshot1.Size = New System.Drawing.Size(669, 29)
		Me.txtScreenshot1.TabIndex = 540
		Me.txtScreenshot1.Text = "To capture an image of the form on most systems press the Alt"
		'
		'txtFilepath
		'
		Me.txtFilepath.BackColor = System.Drawing.Color.White
		Me.txtFilepath.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtFilepath.ForeColor = System.Drawing.Color.Black
		Me.txtFilepath.Location = New System.Drawing.Point(102, 95)
		Me.txtFilepath.Name = "txtFilepath"
		Me.txtFilepath.Size = New System.Drawing.Size(669, 29)
		Me.txtFilepath.TabIndex = 539
		'
		'txtInclude
		'
		Me.txtInclude.BackColor = System.Drawing.Color.White
		Me.txtInclude.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtInclude.ForeColor = System.Drawing.Color.Black
		Me.txtInclude.Location = New System.Drawing.Point(102, 56)
		Me.txtInclude.Name = "txtInclude"
		Me.txtInclude.Size = New System.Drawing.Size(669, 29)
		Me.txtInclude.TabIndex = 538
		Me.txtInclude.Text = "Attach the file Diagnostics.txt from"
		'
		'txtEmail
		'
		Me.txtEmail.BackColor = System.Drawing.Color.White
		Me.txtEmail.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEmail.ForeColor = System.Drawing.Color.Black
		Me.txtEmail.Location = New System.Drawing.Point(102, 12)
		Me.txtEmail.Name = "txtEmail"
		Me.txtEmail.Size = New System.Drawing.Size(669, 29)
		Me.txtEmail.TabIndex = 537
		Me.txtEmail.Text = "Please send us an email at contact@mail.example"
		'
		'txtPhone
		'
		Me.txtPhone.AcceptsReturn = True
		Me.txtPhone.BackColor = System.Drawing.SystemColors.Window
		Me.txtPhone.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPhone.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtPhone.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPhone.Location = New System.Drawing.Point(186, 268)
		Me.txtPhone.MaxLength = 0
		Me.txtPhone.Name = "txtPhone"
		Me.txtPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPhone.Size = New System.Drawing.Size(283, 29)
		Me.txtPhone.TabIndex = 536
		Me.txtPhone.TabStop = False
		Me.txtPhone.Text = " Not implemented yet"
		'
		'lblPhone
		'
		Me.lblPhone.AcceptsReturn = True
		Me.lblPhone.BackColor = System.Drawing.SystemColors.Window
		Me.lblPhone.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.lblPhone.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.lblPhone.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblPhone.Location = New System.Drawing.Point(102, 268)
		Me.lblPhone.MaxLength = 0
		Me.lblPhone.Name = "lblPhone"
		Me.lblPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPhone.Size = New System.Drawing.Size(78, 29)
		Me.lblPhone.TabIndex = 535
		Me.lblPhone.TabStop = False
		Me.lblPhone.Text = "Phone:"
		Me.lblPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtMessage
		'
		Me.txtMessage.BackColor = System.Drawing.Color.Gray
		Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMessage.Location = New System.Drawing.Point(11, 521)
		Me.txtMessage.MaxLength = 100
		Me.txtMessage.Name = "txtMessage"
		Me.txtMessage.ReadOnly = True
		Me.txtMessage.Size = New System.Drawing.Size(760, 29)
		Me.txtMessage.TabIndex = 686
		'
		'txtMenu
		'
		Me.txtMenu.BackColor = System.Drawing.Color.Gold
		Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtMenu.Location = New System.Drawing.Point(12, 95)
		Me.txtMenu.Name = "txtMenu"
		Me.txtMenu.ReadOnly = True
		Me.txtMenu.Size = New System.Drawing.Size(80, 29)
		Me.txtMenu.TabIndex = 0
		Me.txtMenu.Text = "Menu"
		Me.txtMenu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'picMenu
		'
		Me.picMenu.Image = CType(resources.GetObject("picMenu.Image"), System.Drawing.Image)
		Me.picMenu.Location = New System.Drawing.Point(12, 11)
		Me.picMenu.Name = "picMenu"
		Me.picMenu.Size = New System.Drawing.Size(80, 80)
		Me.picMenu.TabIndex = 684
		Me.picMenu.TabStop = False
		'
		'picChat
		'
		Me.picChat.BackColor = System.Drawing.SystemColors.Control
		Me.picChat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picChat.Cursor = System.Windows.Forms.Cursors.Default
		Me.picChat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picChat.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picChat.Image = CType(resources.GetObject("picChat.Image"), System.Drawing.Image)
		Me.picChat.Location = New System.Drawing.Point(11, 268)
		Me.picChat.Name = "picChat"
		Me.picChat.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picChat.Size = New System.Drawing.Size(81, 81)
		Me.picChat.TabIndex = 688
		Me.picChat.TabStop = False
		'
		'txtChat
		'
		Me.txtChat.AcceptsReturn = True
		Me.txtChat.BackColor = System.Drawing.Color.Gold
		Me.txtChat.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtChat.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtChat.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtChat.Location = New System.Drawing.Point(11, 355)
		Me.txtChat.MaxLength = 0
		Me.txtChat.Name = "txtChat"
		Me.txtChat.ReadOnly = True
		Me.txtChat.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtChat.Size = New System.Drawing.Size(81, 29)
		Me.txtChat.TabIndex = 2
		Me.txtChat.Text = "Chat"
		Me.txtChat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'picMark
		'
		Me.picMark.BackColor = System.Drawing.SystemColors.Control
		Me.picMark.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picMark.Cursor = System.Windows.Forms.Cursors.Default
		Me.picMark.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picMark.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picMark.Image = CType(resources.GetObject("picMark.Image"), System.Drawing.Image)
		Me.picMark.Location = New System.Drawing.Point(11, 139)
		Me.picMark.Name = "picMark"
		Me.picMark.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picMark.Size = New System.Drawing.Size(81, 81)
		Me.picMark.TabIndex = 690
		Me.picMark.TabStop = False
		'
		'txtMark
		'
		Me.txtMark.AcceptsReturn = True
		Me.txtMark.BackColor = System.Drawing.Color.Gold
		Me.txtMark.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMark.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtMark.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMark.Location = New System.Drawing.Point(11, 225)
		Me.txtMark.MaxLength = 0
		Me.txtMark.Name = "txtMark"
		Me.txtMark.ReadOnly = True
		Me.txtMark.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMark.Size = New System.Drawing.Size(81, 29)
		Me.txtMark.TabIndex = 1
		Me.txtMark.Text = "Mark"
		Me.txtMark.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'picFuture
		'
		Me.picFuture.BackColor = System.Drawing.SystemColors.Control
		Me.picFuture.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picFuture.Cursor = System.Windows.Forms.Cursors.Default
		Me.picFuture.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picFuture.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picFuture.Image = CType(resources.GetObject("picFuture.Image"), System.Drawing.Image)
		Me.picFuture.Location = New System.Drawing.Point(11, 397)
		Me.picFuture.Name = "picFuture"
		Me.picFuture.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picFuture.Size = New System.Drawing.Size(81, 81)
		Me.picFuture.TabIndex = 692
		Me.picFuture.TabStop = False
		'
		'txtFuture
		'
		Me.txtFuture.AcceptsReturn = True
		Me.txtFuture.BackColor = System.Drawing.Color.Gold
		Me.txtFuture.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFuture.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtFuture.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFuture.Location = New System.Drawing.Point(12, 484)
		Me.txtFuture.MaxLength = 0
		Me.txtFuture.Name = "txtFuture"
		Me.txtFuture.ReadOnly = True
		Me.txtFuture.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFuture.Size = New System.Drawing.Size(81, 29)
		Me.txtFuture.TabIndex = 3
		Me.txtFuture.Text = "Future"
		Me.txtFuture.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtGlimpses
		'
		Me.txtGlimpses.AcceptsReturn = True
		Me.txtGlimpses.BackColor = System.Drawing.SystemColors.Window
		Me.txtGlimpses.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtGlimpses.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtGlimpses.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtGlimpses.Location = New System.Drawing.Point(98, 397)
		Me.txtGlimpses.MaxLength = 0
		Me.txtGlimpses.Multiline = True
		Me.txtGlimpses.Name = "txtGlimpses"
		Me.txtGlimpses.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtGlimpses.Size = New System.Drawing.Size(669, 33)
		Me.txtGlimpses.TabIndex = 693
		Me.txtGlimpses.TabStop = False
		Me.txtGlimpses.Text = "For glimpses of proposed future features click the Future philleme"
		'
		'frmIMSH012
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.DarkSlateBlue
		Me.ClientSize = New System.Drawing.Size(784, 562)
		Me.Controls.Add(Me.txtGlimpses)
		Me.Controls.Add(Me.picFuture)
		Me.Controls.Add(Me.txtFuture)
		Me.Controls.Add(Me.picMark)
		Me.Controls.Add(Me.txtMark)
		Me.Controls.Add(Me.picChat)
		Me.Controls.Add(Me.txtChat)
		Me.Controls.Add(Me.txtMessage)
		Me.Controls.Add(Me.txtMenu)
		Me.Controls.Add(Me.picMenu)
		Me.Controls.Add(Me.txtCopyright)
		Me.Controls.Add(Me.txtScreenshot3)
		Me.Controls.Add(Me.txtScreenshot2)
		Me.Controls.Add(Me.txtScreenshot1)
		Me.Controls.Add(Me.txtFilepath)
		Me.Controls.Add(Me.txtInclude)
		Me.Controls.Add(Me.txtEmail)
		Me.Controls.Add(Me.txtPhone)
		Me.Controls.Add(Me.lblPhone)
		Me.Name = "frmIMSH012"
		Me.Text = "HERON - Contact Us"
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picChat, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picMark, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picFuture, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
