<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmIMSH060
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
	Public WithEvents picUpdate As System.Windows.Forms.PictureBox
    Public WithEvents txtUpdate As System.Windows.Forms.TextBox
    Friend WithEvents txtPrior As System.Windows.Forms.TextBox
	Friend WithEvents picPrior As System.Windows.Forms.PictureBox
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
	Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Public WithEvents picItem As System.Windows.Forms.PictureBox
    Public WithEvents lblItemImageFilename As System.Windows.Forms.Label
    Friend WithEvents txtItemImageFilename As System.Windows.Forms.TextBox
    Public WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Public WithEvents lblFilenames As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	Friend WithEvents lstFilenames As System.Windows.Forms.ListBox
    Public WithEvents txtChecklistID As System.Windows.Forms.TextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH060))
		Me.picUpdate = New System.Windows.Forms.PictureBox()
		Me.txtUpdate = New System.Windows.Forms.TextBox()
		Me.txtPrior = New System.Windows.Forms.TextBox()
		Me.picPrior = New System.Windows.Forms.PictureBox()
		Me.txtMenu = New System.Windows.Forms.TextBox()
		Me.picMenu = New System.Windows.Forms.PictureBox()
		Me.picItem = New System.Windows.Forms.PictureBox()
		Me.lblItemImageFilename = New System.Windows.Forms.Label()
		Me.txtItemImageFilename = New System.Windows.Forms.TextBox()
		Me.lblDescription = New System.Windows.Forms.Label()
		Me.txtDescription = New System.Windows.Forms.TextBox()
		Me.lblFilenames = New System.Windows.Forms.Label()
		Me.txtMessage = New System.Windows.Forms.TextBox()
		Me.lstFilenames = New System.Windows.Forms.ListBox()
		Me.txtChecklistID = New System.Windows.Forms.TextBox()
		CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picItem, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'picUpdate
		'
		Me.picUpdate.BackColor = System.Drawing.SystemColors.Control
		Me.picUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Default
		Me.picUpdate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picUpdate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picUpdate.Image = CType(resources.GetObject("picUpdate.Image"), System.Drawing.Image)
		Me.picUpdate.Location = New System.Drawing.Point(225, 12)
		Me.picUpdate.Name = "picUpdate"
		Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picUpdate.Size = New System.Drawing.Size(81, 81)
		Me.picUpdate.TabIndex = 857
		Me.picUpdate.TabStop = False
		'
		'txtUpdate
		'
		Me.txtUpdate.AcceptsReturn = True
		Me.txtUpdate.BackColor = System.Drawing.Color.Gold
		Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUpdate.Location = New System.Drawing.Point(225, 96)
		Me.txtUpdate.MaxLength = 0
		Me.txtUpdate.Name = "txtUpdate"
		Me.txtUpdate.ReadOnly = True
		Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
		Me.txtUpdate.TabIndex = 3
		Me.txtUpdate.Text = "Update"
		Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtPrior
		'
		Me.txtPrior.BackColor = System.Drawing.Color.Gold
		Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtPrior.Location = New System.Drawing.Point(119, 96)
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
		Me.picPrior.Location = New System.Drawing.Point(119, 12)
		Me.picPrior.Name = "picPrior"
		Me.picPrior.Size = New System.Drawing.Size(81, 81)
		Me.picPrior.TabIndex = 856
		Me.picPrior.TabStop = False
		'
		'txtMenu
		'
		Me.txtMenu.BackColor = System.Drawing.Color.Gold
		Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtMenu.Location = New System.Drawing.Point(12, 96)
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
		Me.picMenu.TabIndex = 855
		Me.picMenu.TabStop = False
		'
		'picItem
		'
		Me.picItem.BackColor = System.Drawing.SystemColors.Control
		Me.picItem.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picItem.Cursor = System.Windows.Forms.Cursors.Default
		Me.picItem.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picItem.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picItem.Location = New System.Drawing.Point(611, 12)
		Me.picItem.Name = "picItem"
		Me.picItem.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picItem.Size = New System.Drawing.Size(161, 161)
		Me.picItem.TabIndex = 858
		Me.picItem.TabStop = False
		'
		'lblItemImageFilename
		'
		Me.lblItemImageFilename.BackColor = System.Drawing.Color.White
		Me.lblItemImageFilename.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblItemImageFilename.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lblItemImageFilename.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblItemImageFilename.Location = New System.Drawing.Point(12, 223)
		Me.lblItemImageFilename.Name = "lblItemImageFilename"
		Me.lblItemImageFilename.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblItemImageFilename.Size = New System.Drawing.Size(165, 26)
		Me.lblItemImageFilename.TabIndex = 860
		Me.lblItemImageFilename.Text = "Item Image Filename:"
		Me.lblItemImageFilename.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtItemImageFilename
		'
		Me.txtItemImageFilename.BackColor = System.Drawing.Color.White
		Me.txtItemImageFilename.Enabled = False
		Me.txtItemImageFilename.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtItemImageFilename.Location = New System.Drawing.Point(183, 223)
		Me.txtItemImageFilename.MaxLength = 100
		Me.txtItemImageFilename.Name = "txtItemImageFilename"
		Me.txtItemImageFilename.Size = New System.Drawing.Size(589, 29)
		Me.txtItemImageFilename.TabIndex = 44
		Me.txtItemImageFilename.TabStop = False
		'
		'lblDescription
		'
		Me.lblDescription.BackColor = System.Drawing.Color.White
		Me.lblDescription.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDescription.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lblDescription.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDescription.Location = New System.Drawing.Point(12, 179)
		Me.lblDescription.Name = "lblDescription"
		Me.lblDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDescription.Size = New System.Drawing.Size(165, 26)
		Me.lblDescription.TabIndex = 862
		Me.lblDescription.Text = "Description:"
		Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtDescription
		'
		Me.txtDescription.BackColor = System.Drawing.Color.White
		Me.txtDescription.Enabled = False
		Me.txtDescription.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDescription.Location = New System.Drawing.Point(183, 179)
		Me.txtDescription.MaxLength = 100
		Me.txtDescription.Name = "txtDescription"
		Me.txtDescription.Size = New System.Drawing.Size(589, 29)
		Me.txtDescription.TabIndex = 861
		'
		'lblFilenames
		'
		Me.lblFilenames.BackColor = System.Drawing.Color.White
		Me.lblFilenames.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblFilenames.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lblFilenames.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblFilenames.Location = New System.Drawing.Point(12, 263)
		Me.lblFilenames.Name = "lblFilenames"
		Me.lblFilenames.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblFilenames.Size = New System.Drawing.Size(165, 26)
		Me.lblFilenames.TabIndex = 863
		Me.lblFilenames.Text = "Filenames:"
		Me.lblFilenames.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtMessage
		'
		Me.txtMessage.BackColor = System.Drawing.Color.Gray
		Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMessage.Location = New System.Drawing.Point(12, 521)
		Me.txtMessage.MaxLength = 100
		Me.txtMessage.Name = "txtMessage"
		Me.txtMessage.ReadOnly = True
		Me.txtMessage.Size = New System.Drawing.Size(760, 29)
		Me.txtMessage.TabIndex = 864
		'
		'lstFilenames
		'
		Me.lstFilenames.BackColor = System.Drawing.Color.Gold
		Me.lstFilenames.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lstFilenames.FormattingEnabled = True
		Me.lstFilenames.ItemHeight = 22
		Me.lstFilenames.Location = New System.Drawing.Point(183, 263)
		Me.lstFilenames.Name = "lstFilenames"
		Me.lstFilenames.Size = New System.Drawing.Size(589, 246)
		Me.lstFilenames.TabIndex = 2
		'
		'txtChecklistID
		'
		Me.txtChecklistID.BackColor = System.Drawing.Color.Gray
		Me.txtChecklistID.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtChecklistID.Enabled = False
		Me.txtChecklistID.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.txtChecklistID.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtChecklistID.Location = New System.Drawing.Point(324, 12)
		Me.txtChecklistID.MaxLength = 0
		Me.txtChecklistID.Name = "txtChecklistID"
		Me.txtChecklistID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtChecklistID.Size = New System.Drawing.Size(155, 29)
		Me.txtChecklistID.TabIndex = 865
		Me.txtChecklistID.Text = " "
		Me.txtChecklistID.Visible = False
		'
		'frmIMSH060
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(128, 128, 255)
		Me.ClientSize = New System.Drawing.Size(784, 562)
		Me.Controls.Add(Me.txtChecklistID)
		Me.Controls.Add(Me.lstFilenames)
		Me.Controls.Add(Me.txtMessage)
		Me.Controls.Add(Me.lblFilenames)
		Me.Controls.Add(Me.lblDescription)
		Me.Controls.Add(Me.txtDescription)
		Me.Controls.Add(Me.lblItemImageFilename)
		Me.Controls.Add(Me.txtItemImageFilename)
		Me.Controls.Add(Me.picItem)
		Me.Controls.Add(Me.picUpdate)
		Me.Controls.Add(Me.txtUpdate)
		Me.Controls.Add(Me.txtPrior)
		Me.Controls.Add(Me.picPrior)
		Me.Controls.Add(Me.txtMenu)
		Me.Controls.Add(Me.picMenu)
		Me.Name = "frmIMSH060"
		Me.Text = "HERON - Select a Checklist Item Image  "
		CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picItem, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
