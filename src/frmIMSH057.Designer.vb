<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH057
	Inherits System.Windows.Forms.Form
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
    Public WithEvents txtMessage As System.Windows.Forms.TextBox
    Public WithEvents txt06 As System.Windows.Forms.TextBox
	Public WithEvents txt05 As System.Windows.Forms.TextBox
	Public WithEvents txt03 As System.Windows.Forms.TextBox
	Public WithEvents txt02 As System.Windows.Forms.TextBox
	Public WithEvents txt01 As System.Windows.Forms.TextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    Friend WithEvents txtPrior As System.Windows.Forms.TextBox
    Friend WithEvents picPrior As System.Windows.Forms.PictureBox
	Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
	Public WithEvents txt04 As System.Windows.Forms.TextBox
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH057))
		Me.txtMessage = New System.Windows.Forms.TextBox()
		Me.txt06 = New System.Windows.Forms.TextBox()
		Me.txt05 = New System.Windows.Forms.TextBox()
		Me.txt03 = New System.Windows.Forms.TextBox()
		Me.txt02 = New System.Windows.Forms.TextBox()
		Me.txt01 = New System.Windows.Forms.TextBox()
		Me.txtPrior = New System.Windows.Forms.TextBox()
		Me.picPrior = New System.Windows.Forms.PictureBox()
		Me.txtMenu = New System.Windows.Forms.TextBox()
		Me.picMenu = New System.Windows.Forms.PictureBox()
		Me.txt04 = New System.Windows.Forms.TextBox()
		CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'txtMessage
		'
		Me.txtMessage.AcceptsReturn = True
		Me.txtMessage.BackColor = System.Drawing.SystemColors.Window
		Me.txtMessage.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMessage.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMessage.Location = New System.Drawing.Point(29, 526)
		Me.txtMessage.MaxLength = 0
		Me.txtMessage.Multiline = True
		Me.txtMessage.Name = "txtMessage"
		Me.txtMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMessage.Size = New System.Drawing.Size(726, 24)
		Me.txtMessage.TabIndex = 547
		Me.txtMessage.TabStop = False
		'
		'txt06
		'
		Me.txt06.AcceptsReturn = True
		Me.txt06.BackColor = System.Drawing.SystemColors.Window
		Me.txt06.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt06.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt06.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt06.Location = New System.Drawing.Point(128, 230)
		Me.txt06.MaxLength = 0
		Me.txt06.Multiline = True
		Me.txt06.Name = "txt06"
		Me.txt06.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt06.Size = New System.Drawing.Size(627, 32)
		Me.txt06.TabIndex = 546
		Me.txt06.TabStop = False
		Me.txt06.Text = "HERON will be ported to the Apple Macintosh platform"
		'
		'txt05
		'
		Me.txt05.AcceptsReturn = True
		Me.txt05.BackColor = System.Drawing.SystemColors.Window
		Me.txt05.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt05.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt05.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt05.Location = New System.Drawing.Point(128, 192)
		Me.txt05.MaxLength = 0
		Me.txt05.Multiline = True
		Me.txt05.Name = "txt05"
		Me.txt05.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt05.Size = New System.Drawing.Size(627, 32)
		Me.txt05.TabIndex = 545
		Me.txt05.TabStop = False
		Me.txt05.Text = "HERON will be ported to the Apple iPhone and iPad platforms"
		'
		'txt03
		'
		Me.txt03.AcceptsReturn = True
		Me.txt03.BackColor = System.Drawing.SystemColors.Window
		Me.txt03.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt03.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt03.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt03.Location = New System.Drawing.Point(128, 98)
		Me.txt03.MaxLength = 0
		Me.txt03.Multiline = True
		Me.txt03.Name = "txt03"
		Me.txt03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt03.Size = New System.Drawing.Size(627, 32)
		Me.txt03.TabIndex = 544
		Me.txt03.TabStop = False
		Me.txt03.Text = "HERON will infiltrate some more multi-threading"
		'
		'txt02
		'
		Me.txt02.AcceptsReturn = True
		Me.txt02.BackColor = System.Drawing.SystemColors.Window
		Me.txt02.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt02.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt02.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt02.Location = New System.Drawing.Point(128, 50)
		Me.txt02.MaxLength = 0
		Me.txt02.Multiline = True
		Me.txt02.Name = "txt02"
		Me.txt02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt02.Size = New System.Drawing.Size(627, 32)
		Me.txt02.TabIndex = 542
		Me.txt02.TabStop = False
		Me.txt02.Text = "HERON will collect internal performance statistics"
		'
		'txt01
		'
		Me.txt01.AcceptsReturn = True
		Me.txt01.BackColor = System.Drawing.SystemColors.Window
		Me.txt01.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt01.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt01.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt01.Location = New System.Drawing.Point(128, 12)
		Me.txt01.MaxLength = 0
		Me.txt01.Multiline = True
		Me.txt01.Name = "txt01"
		Me.txt01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt01.Size = New System.Drawing.Size(627, 32)
		Me.txt01.TabIndex = 541
		Me.txt01.TabStop = False
		Me.txt01.Text = "HERON will be touch-enabled for tablet use"
		'
		'txtPrior
		'
		Me.txtPrior.BackColor = System.Drawing.Color.Gold
		Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtPrior.Location = New System.Drawing.Point(29, 236)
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
		Me.picPrior.Location = New System.Drawing.Point(29, 154)
		Me.picPrior.Name = "picPrior"
		Me.picPrior.Size = New System.Drawing.Size(81, 81)
		Me.picPrior.TabIndex = 683
		Me.picPrior.TabStop = False
		'
		'txtMenu
		'
		Me.txtMenu.BackColor = System.Drawing.Color.Gold
		Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtMenu.Location = New System.Drawing.Point(29, 98)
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
		Me.picMenu.Location = New System.Drawing.Point(29, 12)
		Me.picMenu.Name = "picMenu"
		Me.picMenu.Size = New System.Drawing.Size(80, 80)
		Me.picMenu.TabIndex = 682
		Me.picMenu.TabStop = False
		'
		'txt04
		'
		Me.txt04.AcceptsReturn = True
		Me.txt04.BackColor = System.Drawing.SystemColors.Window
		Me.txt04.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt04.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt04.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt04.Location = New System.Drawing.Point(128, 154)
		Me.txt04.MaxLength = 0
		Me.txt04.Multiline = True
		Me.txt04.Name = "txt04"
		Me.txt04.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt04.Size = New System.Drawing.Size(627, 32)
		Me.txt04.TabIndex = 684
		Me.txt04.TabStop = False
		Me.txt04.Text = "HERON will be ported to the Android and Chromebook platforms"
		'
		'frmIMSH057
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.DarkSlateBlue
		Me.ClientSize = New System.Drawing.Size(784, 562)
		Me.Controls.Add(Me.txt04)
		Me.Controls.Add(Me.txtPrior)
		Me.Controls.Add(Me.picPrior)
		Me.Controls.Add(Me.txtMenu)
		Me.Controls.Add(Me.picMenu)
		Me.Controls.Add(Me.txtMessage)
		Me.Controls.Add(Me.txt06)
		Me.Controls.Add(Me.txt05)
		Me.Controls.Add(Me.txt03)
		Me.Controls.Add(Me.txt02)
		Me.Controls.Add(Me.txt01)
		Me.Name = "frmIMSH057"
		Me.Text = "HERON - Future Features"
		CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
