<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmIMSH009
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Friend WithEvents lstLanguages As System.Windows.Forms.ListBox
    Public WithEvents txtLanguage As System.Windows.Forms.TextBox
    Public WithEvents lblLanguage As System.Windows.Forms.Label
    Public WithEvents picUpdate As System.Windows.Forms.PictureBox
    Public WithEvents txtUpdate As System.Windows.Forms.TextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH009))
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.lstLanguages = New System.Windows.Forms.ListBox()
        Me.txtLanguage = New System.Windows.Forms.TextBox()
        Me.lblLanguage = New System.Windows.Forms.Label()
        Me.picUpdate = New System.Windows.Forms.PictureBox()
        Me.txtUpdate = New System.Windows.Forms.TextBox()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(12, 520)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(760, 29)
        Me.txtMessage.TabIndex = 695
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(12, 94)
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
        Me.picMenu.TabIndex = 694
        Me.picMenu.TabStop = False
        '
        'lstLanguages
        '
        Me.lstLanguages.BackColor = System.Drawing.Color.Gold
        Me.lstLanguages.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstLanguages.FormattingEnabled = True
        Me.lstLanguages.ItemHeight = 22
        Me.lstLanguages.Location = New System.Drawing.Point(112, 58)
        Me.lstLanguages.Name = "lstLanguages"
        Me.lstLanguages.Size = New System.Drawing.Size(422, 224)
        Me.lstLanguages.TabIndex = 1
        '
        'txtLanguage
        '
        Me.txtLanguage.AcceptsReturn = True
        Me.txtLanguage.BackColor = System.Drawing.SystemColors.Window
        Me.txtLanguage.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLanguage.Enabled = False
        Me.txtLanguage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtLanguage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLanguage.Location = New System.Drawing.Point(225, 11)
        Me.txtLanguage.MaxLength = 0
        Me.txtLanguage.Name = "txtLanguage"
        Me.txtLanguage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLanguage.Size = New System.Drawing.Size(309, 29)
        Me.txtLanguage.TabIndex = 697
        Me.txtLanguage.TabStop = False
        Me.txtLanguage.Text = " "
        '
        'lblLanguage
        '
        Me.lblLanguage.BackColor = System.Drawing.SystemColors.Control
        Me.lblLanguage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLanguage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblLanguage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLanguage.Location = New System.Drawing.Point(112, 11)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLanguage.Size = New System.Drawing.Size(111, 29)
        Me.lblLanguage.TabIndex = 698
        Me.lblLanguage.Text = "Language:"
        Me.lblLanguage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picUpdate
        '
        Me.picUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.picUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.picUpdate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picUpdate.Image = CType(resources.GetObject("picUpdate.Image"), System.Drawing.Image)
        Me.picUpdate.Location = New System.Drawing.Point(11, 178)
        Me.picUpdate.Name = "picUpdate"
        Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picUpdate.Size = New System.Drawing.Size(81, 81)
        Me.picUpdate.TabIndex = 700
        Me.picUpdate.TabStop = False
        '
        'txtUpdate
        '
        Me.txtUpdate.AcceptsReturn = True
        Me.txtUpdate.BackColor = System.Drawing.Color.Gold
        Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUpdate.Location = New System.Drawing.Point(11, 262)
        Me.txtUpdate.MaxLength = 0
        Me.txtUpdate.Name = "txtUpdate"
        Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
        Me.txtUpdate.TabIndex = 2
        Me.txtUpdate.Text = "Update"
        Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmIMSH009
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.picUpdate)
        Me.Controls.Add(Me.txtUpdate)
        Me.Controls.Add(Me.lstLanguages)
        Me.Controls.Add(Me.txtLanguage)
        Me.Controls.Add(Me.lblLanguage)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH009"
        Me.Text = "HERON - Language"
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
