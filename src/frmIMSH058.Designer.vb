<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH058
#Region "Windows Form Designer generated code "
	'This call is required by the Windows Form Designer.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH058))
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtDatabaseFile = New System.Windows.Forms.TextBox()
        Me.lblDatabaseFile = New System.Windows.Forms.Label()
        Me.txtDate = New System.Windows.Forms.TextBox()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.txtDatabaseVersion = New System.Windows.Forms.TextBox()
        Me.lblDatabaseVersion = New System.Windows.Forms.Label()
        Me.txtPrior = New System.Windows.Forms.TextBox()
        Me.picPrior = New System.Windows.Forms.PictureBox()
        Me.picUpdate = New System.Windows.Forms.PictureBox()
        Me.txtUpdate = New System.Windows.Forms.TextBox()
        Me.lblComments = New System.Windows.Forms.Label()
        Me.txtComments = New System.Windows.Forms.TextBox()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(12, 98)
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
        Me.picMenu.Location = New System.Drawing.Point(12, 12)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 622
        Me.picMenu.TabStop = False
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(12, 521)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(765, 29)
        Me.txtMessage.TabIndex = 640
        '
        'txtDatabaseFile
        '
        Me.txtDatabaseFile.BackColor = System.Drawing.Color.White
        Me.txtDatabaseFile.Enabled = False
        Me.txtDatabaseFile.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtDatabaseFile.Location = New System.Drawing.Point(323, 54)
        Me.txtDatabaseFile.MaxLength = 100
        Me.txtDatabaseFile.Name = "txtDatabaseFile"
        Me.txtDatabaseFile.ReadOnly = True
        Me.txtDatabaseFile.Size = New System.Drawing.Size(451, 29)
        Me.txtDatabaseFile.TabIndex = 5
        '
        'lblDatabaseFile
        '
        Me.lblDatabaseFile.BackColor = System.Drawing.Color.White
        Me.lblDatabaseFile.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDatabaseFile.Location = New System.Drawing.Point(101, 55)
        Me.lblDatabaseFile.Name = "lblDatabaseFile"
        Me.lblDatabaseFile.Size = New System.Drawing.Size(217, 28)
        Me.lblDatabaseFile.TabIndex = 652
        Me.lblDatabaseFile.Text = "Database File:"
        Me.lblDatabaseFile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDate
        '
        Me.txtDate.BackColor = System.Drawing.Color.White
        Me.txtDate.Enabled = False
        Me.txtDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtDate.Location = New System.Drawing.Point(530, 12)
        Me.txtDate.MaxLength = 100
        Me.txtDate.Name = "txtDate"
        Me.txtDate.ReadOnly = True
        Me.txtDate.Size = New System.Drawing.Size(245, 29)
        Me.txtDate.TabIndex = 651
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.White
        Me.lblDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDate.Location = New System.Drawing.Point(461, 12)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(63, 29)
        Me.lblDate.TabIndex = 650
        Me.lblDate.Text = "Date:"
        '
        'txtDatabaseVersion
        '
        Me.txtDatabaseVersion.BackColor = System.Drawing.Color.White
        Me.txtDatabaseVersion.Enabled = False
        Me.txtDatabaseVersion.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtDatabaseVersion.Location = New System.Drawing.Point(324, 12)
        Me.txtDatabaseVersion.MaxLength = 100
        Me.txtDatabaseVersion.Name = "txtDatabaseVersion"
        Me.txtDatabaseVersion.ReadOnly = True
        Me.txtDatabaseVersion.Size = New System.Drawing.Size(131, 29)
        Me.txtDatabaseVersion.TabIndex = 4
        '
        'lblDatabaseVersion
        '
        Me.lblDatabaseVersion.BackColor = System.Drawing.Color.White
        Me.lblDatabaseVersion.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDatabaseVersion.Location = New System.Drawing.Point(101, 12)
        Me.lblDatabaseVersion.Name = "lblDatabaseVersion"
        Me.lblDatabaseVersion.Size = New System.Drawing.Size(217, 29)
        Me.lblDatabaseVersion.TabIndex = 648
        Me.lblDatabaseVersion.Text = "Database Version:"
        Me.lblDatabaseVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPrior
        '
        Me.txtPrior.BackColor = System.Drawing.Color.Gold
        Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrior.Location = New System.Drawing.Point(12, 236)
        Me.txtPrior.Name = "txtPrior"
        Me.txtPrior.ReadOnly = True
        Me.txtPrior.Size = New System.Drawing.Size(81, 29)
        Me.txtPrior.TabIndex = 1
        Me.txtPrior.Text = "Prior"
        Me.txtPrior.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picPrior
        '
        Me.picPrior.Image = CType(resources.GetObject("picPrior.Image"), System.Drawing.Image)
        Me.picPrior.Location = New System.Drawing.Point(12, 154)
        Me.picPrior.Name = "picPrior"
        Me.picPrior.Size = New System.Drawing.Size(81, 81)
        Me.picPrior.TabIndex = 679
        Me.picPrior.TabStop = False
        '
        'picUpdate
        '
        Me.picUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.picUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.picUpdate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picUpdate.Image = CType(resources.GetObject("picUpdate.Image"), System.Drawing.Image)
        Me.picUpdate.Location = New System.Drawing.Point(11, 290)
        Me.picUpdate.Name = "picUpdate"
        Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picUpdate.Size = New System.Drawing.Size(81, 81)
        Me.picUpdate.TabIndex = 681
        Me.picUpdate.TabStop = False
        '
        'txtUpdate
        '
        Me.txtUpdate.AcceptsReturn = True
        Me.txtUpdate.BackColor = System.Drawing.Color.Gold
        Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUpdate.Location = New System.Drawing.Point(11, 372)
        Me.txtUpdate.MaxLength = 0
        Me.txtUpdate.Name = "txtUpdate"
        Me.txtUpdate.ReadOnly = True
        Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
        Me.txtUpdate.TabIndex = 3
        Me.txtUpdate.Text = "Update"
        Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblComments
        '
        Me.lblComments.BackColor = System.Drawing.Color.White
        Me.lblComments.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblComments.Location = New System.Drawing.Point(101, 98)
        Me.lblComments.Name = "lblComments"
        Me.lblComments.Size = New System.Drawing.Size(217, 29)
        Me.lblComments.TabIndex = 682
        Me.lblComments.Text = "Comments:"
        Me.lblComments.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtComments
        '
        Me.txtComments.BackColor = System.Drawing.Color.Gold
        Me.txtComments.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtComments.Location = New System.Drawing.Point(323, 98)
        Me.txtComments.MaxLength = 100
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Size = New System.Drawing.Size(451, 29)
        Me.txtComments.TabIndex = 2
        '
        'frmIMSH058
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.txtComments)
        Me.Controls.Add(Me.lblComments)
        Me.Controls.Add(Me.picUpdate)
        Me.Controls.Add(Me.txtUpdate)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.txtDatabaseFile)
        Me.Controls.Add(Me.lblDatabaseFile)
        Me.Controls.Add(Me.txtDate)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.txtDatabaseVersion)
        Me.Controls.Add(Me.lblDatabaseVersion)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH058"
        Me.Text = "HERON - Update the Database Version"
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
	Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	Friend WithEvents txtDatabaseFile As System.Windows.Forms.TextBox
	Friend WithEvents lblDatabaseFile As System.Windows.Forms.Label
	Friend WithEvents txtDate As System.Windows.Forms.TextBox
	Friend WithEvents lblDate As System.Windows.Forms.Label
	Friend WithEvents txtDatabaseVersion As System.Windows.Forms.TextBox
	Friend WithEvents lblDatabaseVersion As System.Windows.Forms.Label
	Friend WithEvents txtPrior As System.Windows.Forms.TextBox
	Friend WithEvents picPrior As System.Windows.Forms.PictureBox
    Public WithEvents picUpdate As System.Windows.Forms.PictureBox
    Public WithEvents txtUpdate As System.Windows.Forms.TextBox
	Friend WithEvents lblComments As System.Windows.Forms.Label
	Friend WithEvents txtComments As System.Windows.Forms.TextBox
#End Region
End Class
