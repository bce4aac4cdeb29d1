<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH021
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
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
	Friend WithEvents lstValues As System.Windows.Forms.ListView
	Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	Friend WithEvents txtPrior As System.Windows.Forms.TextBox
	Friend WithEvents picPrior As System.Windows.Forms.PictureBox
	Friend WithEvents txtMenu As System.Windows.Forms.TextBox
	Friend WithEvents picMenu As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH021))
		Me.lstValues = New System.Windows.Forms.ListView
		Me.txtMessage = New System.Windows.Forms.TextBox
		Me.txtPrior = New System.Windows.Forms.TextBox
		Me.picPrior = New System.Windows.Forms.PictureBox
		Me.txtMenu = New System.Windows.Forms.TextBox
		Me.picMenu = New System.Windows.Forms.PictureBox
		CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'lstValues
		'
		Me.lstValues.BackColor = System.Drawing.Color.White
		Me.lstValues.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.lstValues.FullRowSelect = True
		Me.lstValues.GridLines = True
		Me.lstValues.HideSelection = False
		Me.lstValues.Location = New System.Drawing.Point(113, 12)
		Me.lstValues.MultiSelect = False
		Me.lstValues.Name = "lstValues"
		Me.lstValues.Size = New System.Drawing.Size(659, 508)
		Me.lstValues.TabIndex = 589
		Me.lstValues.UseCompatibleStateImageBehavior = False
		Me.lstValues.View = System.Windows.Forms.View.Details
		'
		'txtMessage
		'
		Me.txtMessage.BackColor = System.Drawing.Color.Gray
		Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMessage.Location = New System.Drawing.Point(12, 526)
		Me.txtMessage.MaxLength = 100
		Me.txtMessage.Name = "txtMessage"
		Me.txtMessage.ReadOnly = True
		Me.txtMessage.Size = New System.Drawing.Size(760, 29)
		Me.txtMessage.TabIndex = 681
		'
		'txtPrior
		'
		Me.txtPrior.BackColor = System.Drawing.Color.Gold
		Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtPrior.Location = New System.Drawing.Point(12, 225)
		Me.txtPrior.Name = "txtPrior"
		Me.txtPrior.ReadOnly = True
		Me.txtPrior.Size = New System.Drawing.Size(80, 29)
		Me.txtPrior.TabIndex = 1
		Me.txtPrior.Text = "Prior"
		Me.txtPrior.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'picPrior
		'
		Me.picPrior.Image = CType(resources.GetObject("picPrior.Image"), System.Drawing.Image)
		Me.picPrior.Location = New System.Drawing.Point(12, 143)
		Me.picPrior.Name = "picPrior"
		Me.picPrior.Size = New System.Drawing.Size(80, 80)
		Me.picPrior.TabIndex = 680
		Me.picPrior.TabStop = False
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
		Me.picMenu.Location = New System.Drawing.Point(12, 12)
		Me.picMenu.Name = "picMenu"
		Me.picMenu.Size = New System.Drawing.Size(80, 80)
		Me.picMenu.TabIndex = 679
		Me.picMenu.TabStop = False
		'
		'frmIMSH021
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.DarkSlateBlue
		Me.ClientSize = New System.Drawing.Size(784, 561)
		Me.Controls.Add(Me.txtMessage)
		Me.Controls.Add(Me.txtPrior)
		Me.Controls.Add(Me.picPrior)
		Me.Controls.Add(Me.txtMenu)
		Me.Controls.Add(Me.picMenu)
		Me.Controls.Add(Me.lstValues)
		Me.Name = "frmIMSH021"
		Me.Text = "HERON - Secondary Memory (Disks)"
		CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
