<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH007
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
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
	Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	Friend WithEvents txtMenu As System.Windows.Forms.TextBox
	Friend WithEvents picMenu As System.Windows.Forms.PictureBox
	Public WithEvents lblColors As System.Windows.Forms.Label
	Public WithEvents picSample As System.Windows.Forms.PictureBox
	Public WithEvents txtSample As System.Windows.Forms.TextBox
	Public WithEvents lblSample As System.Windows.Forms.Label
	Friend WithEvents lstColors As System.Windows.Forms.ListBox
	Public WithEvents lblControls As System.Windows.Forms.Label
	Friend WithEvents lstControls As System.Windows.Forms.ListBox
	Public WithEvents picUpdate As System.Windows.Forms.PictureBox
	Public WithEvents txtUpdate As System.Windows.Forms.TextBox
	Public WithEvents picColors As System.Windows.Forms.PictureBox
	Public WithEvents txtColors As System.Windows.Forms.TextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH007))
		Me.txtMessage = New System.Windows.Forms.TextBox()
		Me.txtMenu = New System.Windows.Forms.TextBox()
		Me.picMenu = New System.Windows.Forms.PictureBox()
		Me.lblColors = New System.Windows.Forms.Label()
		Me.picSample = New System.Windows.Forms.PictureBox()
		Me.txtSample = New System.Windows.Forms.TextBox()
		Me.lblSample = New System.Windows.Forms.Label()
		Me.lstColors = New System.Windows.Forms.ListBox()
		Me.lblControls = New System.Windows.Forms.Label()
		Me.lstControls = New System.Windows.Forms.ListBox()
		Me.picUpdate = New System.Windows.Forms.PictureBox()
		Me.txtUpdate = New System.Windows.Forms.TextBox()
		Me.picColors = New System.Windows.Forms.PictureBox()
		Me.txtColors = New System.Windows.Forms.TextBox()
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picSample, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picColors, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'txtMessage
		'
		Me.txtMessage.BackColor = System.Drawing.Color.Gray
		Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMessage.Location = New System.Drawing.Point(10, 524)
		Me.txtMessage.MaxLength = 100
		Me.txtMessage.Name = "txtMessage"
		Me.txtMessage.ReadOnly = True
		Me.txtMessage.Size = New System.Drawing.Size(765, 29)
		Me.txtMessage.TabIndex = 643
		'
		'txtMenu
		'
		Me.txtMenu.BackColor = System.Drawing.Color.Gold
		Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtMenu.Location = New System.Drawing.Point(13, 94)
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
		Me.picMenu.Location = New System.Drawing.Point(13, 8)
		Me.picMenu.Name = "picMenu"
		Me.picMenu.Size = New System.Drawing.Size(80, 80)
		Me.picMenu.TabIndex = 642
		Me.picMenu.TabStop = False
		'
		'lblColors
		'
		Me.lblColors.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.lblColors.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblColors.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.lblColors.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblColors.Location = New System.Drawing.Point(364, 8)
		Me.lblColors.Name = "lblColors"
		Me.lblColors.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblColors.Size = New System.Drawing.Size(102, 29)
		Me.lblColors.TabIndex = 650
		Me.lblColors.Text = "Colors:"
		Me.lblColors.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'picSample
		'
		Me.picSample.BackColor = System.Drawing.SystemColors.Control
		Me.picSample.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picSample.Cursor = System.Windows.Forms.Cursors.Default
		Me.picSample.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picSample.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picSample.Location = New System.Drawing.Point(112, 306)
		Me.picSample.Name = "picSample"
		Me.picSample.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picSample.Size = New System.Drawing.Size(94, 81)
		Me.picSample.TabIndex = 649
		Me.picSample.TabStop = False
		'
		'txtSample
		'
		Me.txtSample.AcceptsReturn = True
		Me.txtSample.BackColor = System.Drawing.Color.White
		Me.txtSample.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSample.Font = New System.Drawing.Font("Palatino Linotype", 14.0!)
		Me.txtSample.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSample.Location = New System.Drawing.Point(112, 403)
		Me.txtSample.MaxLength = 0
		Me.txtSample.Name = "txtSample"
		Me.txtSample.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSample.Size = New System.Drawing.Size(230, 33)
		Me.txtSample.TabIndex = 648
		Me.txtSample.Text = " "
		'
		'lblSample
		'
		Me.lblSample.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.lblSample.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSample.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.lblSample.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSample.Location = New System.Drawing.Point(112, 274)
		Me.lblSample.Name = "lblSample"
		Me.lblSample.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSample.Size = New System.Drawing.Size(94, 29)
		Me.lblSample.TabIndex = 647
		Me.lblSample.Text = "Sample:"
		Me.lblSample.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lstColors
		'
		Me.lstColors.BackColor = System.Drawing.Color.Gold
		Me.lstColors.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.lstColors.FormattingEnabled = True
		Me.lstColors.IntegralHeight = False
		Me.lstColors.ItemHeight = 22
		Me.lstColors.Location = New System.Drawing.Point(364, 52)
		Me.lstColors.Name = "lstColors"
		Me.lstColors.Size = New System.Drawing.Size(411, 435)
		Me.lstColors.TabIndex = 3
		'
		'lblControls
		'
		Me.lblControls.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.lblControls.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblControls.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.lblControls.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblControls.Location = New System.Drawing.Point(112, 8)
		Me.lblControls.Name = "lblControls"
		Me.lblControls.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblControls.Size = New System.Drawing.Size(94, 29)
		Me.lblControls.TabIndex = 646
		Me.lblControls.Text = "Controls:"
		Me.lblControls.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lstControls
		'
		Me.lstControls.BackColor = System.Drawing.Color.Gold
		Me.lstControls.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.lstControls.FormattingEnabled = True
		Me.lstControls.IntegralHeight = False
		Me.lstControls.ItemHeight = 22
		Me.lstControls.Location = New System.Drawing.Point(112, 52)
		Me.lstControls.Name = "lstControls"
		Me.lstControls.Size = New System.Drawing.Size(230, 149)
		Me.lstControls.TabIndex = 2
		'
		'picUpdate
		'
		Me.picUpdate.BackColor = System.Drawing.SystemColors.Control
		Me.picUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Default
		Me.picUpdate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picUpdate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picUpdate.Image = CType(resources.GetObject("picUpdate.Image"), System.Drawing.Image)
		Me.picUpdate.Location = New System.Drawing.Point(13, 274)
		Me.picUpdate.Name = "picUpdate"
		Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picUpdate.Size = New System.Drawing.Size(81, 81)
		Me.picUpdate.TabIndex = 652
		Me.picUpdate.TabStop = False
		'
		'txtUpdate
		'
		Me.txtUpdate.AcceptsReturn = True
		Me.txtUpdate.BackColor = System.Drawing.Color.Gold
		Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUpdate.Location = New System.Drawing.Point(13, 358)
		Me.txtUpdate.MaxLength = 0
		Me.txtUpdate.Name = "txtUpdate"
		Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
		Me.txtUpdate.TabIndex = 4
		Me.txtUpdate.Text = "Update"
		Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'picColors
		'
		Me.picColors.BackColor = System.Drawing.SystemColors.Control
		Me.picColors.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picColors.Cursor = System.Windows.Forms.Cursors.Default
		Me.picColors.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picColors.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picColors.Image = CType(resources.GetObject("picColors.Image"), System.Drawing.Image)
		Me.picColors.Location = New System.Drawing.Point(13, 133)
		Me.picColors.Name = "picColors"
		Me.picColors.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picColors.Size = New System.Drawing.Size(81, 81)
		Me.picColors.TabIndex = 654
		Me.picColors.TabStop = False
		'
		'txtColors
		'
		Me.txtColors.AcceptsReturn = True
		Me.txtColors.BackColor = System.Drawing.Color.Gold
		Me.txtColors.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtColors.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtColors.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtColors.Location = New System.Drawing.Point(13, 217)
		Me.txtColors.MaxLength = 0
		Me.txtColors.Name = "txtColors"
		Me.txtColors.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtColors.Size = New System.Drawing.Size(81, 29)
		Me.txtColors.TabIndex = 1
		Me.txtColors.Text = "Colors"
		Me.txtColors.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'frmIMSH007
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.DarkSlateBlue
		Me.ClientSize = New System.Drawing.Size(784, 561)
		Me.Controls.Add(Me.picColors)
		Me.Controls.Add(Me.txtColors)
		Me.Controls.Add(Me.picUpdate)
		Me.Controls.Add(Me.txtUpdate)
		Me.Controls.Add(Me.lblColors)
		Me.Controls.Add(Me.picSample)
		Me.Controls.Add(Me.txtSample)
		Me.Controls.Add(Me.lblSample)
		Me.Controls.Add(Me.lstColors)
		Me.Controls.Add(Me.lblControls)
		Me.Controls.Add(Me.lstControls)
		Me.Controls.Add(Me.txtMessage)
		Me.Controls.Add(Me.txtMenu)
		Me.Controls.Add(Me.picMenu)
		Me.Name = "frmIMSH007"
		Me.Text = "HERON - Applications Colors"
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picSample, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picColors, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
