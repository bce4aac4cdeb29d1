<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH020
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH020))
Me.txtFilename = New System.Windows.Forms.TextBox
Me.lblFilename = New System.Windows.Forms.Label
Me.txtRows = New System.Windows.Forms.TextBox
Me.lblRows = New System.Windows.Forms.Label
Me.lblTables = New System.Windows.Forms.Label
Me.txtIndexes = New System.Windows.Forms.TextBox
Me.txtAlter = New System.Windows.Forms.TextBox
Me.lblSQL = New System.Windows.Forms.Label
Me.txtText = New System.Windows.Forms.TextBox
Me.txtMessage = New System.Windows.Forms.TextBox
Me.picUpdate = New System.Windows.Forms.PictureBox
Me.txtUpdate = New System.Windows.Forms.TextBox
Me.txtDocument = New System.Windows.Forms.TextBox
Me.picDocument = New System.Windows.Forms.PictureBox
Me.txtVersionDate = New System.Windows.Forms.TextBox
Me.lblVersionDate = New System.Windows.Forms.Label
Me.txtVersion = New System.Windows.Forms.TextBox
Me.lblVersion = New System.Windows.Forms.Label
Me.txtTotalTables = New System.Windows.Forms.TextBox
Me.lblTotalTables = New System.Windows.Forms.Label
Me.lstForms = New System.Windows.Forms.ListBox
Me.lblForms = New System.Windows.Forms.Label
Me.txtSpace = New System.Windows.Forms.TextBox
Me.lblSpace = New System.Windows.Forms.Label
Me.lstTables = New System.Windows.Forms.ListBox
Me.txtMenu = New System.Windows.Forms.TextBox
Me.picMenu = New System.Windows.Forms.PictureBox
Me.txtPrior = New System.Windows.Forms.TextBox
Me.picPrior = New System.Windows.Forms.PictureBox
CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.picDocument, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
Me.txtFilename.AcceptsReturn = True
Me.txtFilename.BackColor = System.Drawing.Color.Gray
Me.txtFilename.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtFilename.Font = New System.Drawing.Font("Palatino Linotype", 12!, System.Drawing.FontStyle.Bold)
Me.txtFilename.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtFilename.Location = New System.Drawing.Point(382, 83)
Me.txtFilename.MaxLength = 0
Me.txtFilename.Multiline = True
Me.txtFilename.Name = "txtFilename"
Me.txtFilename.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtFilename.Size = New System.Drawing.Size(390, 27)
Me.txtFilename.TabIndex = 671
Me.txtFilename.TabStop = False
Me.txtFilename.Text = " "
Me.lblFilename.BackColor = System.Drawing.Color.White
Me.lblFilename.Cursor = System.Windows.Forms.Cursors.Default
Me.lblFilename.Font = New System.Drawing.Font("Palatino Linotype", 12!)
Me.lblFilename.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblFilename.Location = New System.Drawing.Point(382, 51)
Me.lblFilename.Name = "lblFilename"
Me.lblFilename.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblFilename.Size = New System.Drawing.Size(136, 26)
Me.lblFilename.TabIndex = 672
Me.lblFilename.Text = "Filename:"
Me.lblFilename.TextAlign = System.Drawing.ContentAlignment.MiddleRight
Me.txtRows.AcceptsReturn = True
Me.txtRows.BackColor = System.Drawing.Color.Gray
Me.txtRows.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtRows.Font = New System.Drawing.Font("Palatino Linotype", 12!, System.Drawing.FontStyle.Bold)
Me.txtRows.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtRows.Location = New System.Drawing.Point(533, 8)
Me.txtRows.MaxLength = 0
Me.txtRows.Name = "txtRows"
Me.txtRows.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtRows.Size = New System.Drawing.Size(81, 29)
Me.txtRows.TabIndex = 669
Me.txtRows.TabStop = False
Me.txtRows.Text = " "
Me.lblRows.BackColor = System.Drawing.Color.White
Me.lblRows.Cursor = System.Windows.Forms.Cursors.Default
Me.lblRows.Font = New System.Drawing.Font("Palatino Linotype", 12!)
Me.lblRows.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblRows.Location = New System.Drawing.Point(382, 8)
Me.lblRows.Name = "lblRows"
Me.lblRows.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblRows.Size = New System.Drawing.Size(136, 33)
Me.lblRows.TabIndex = 670
Me.lblRows.Text = "Rows:"
Me.lblRows.TextAlign = System.Drawing.ContentAlignment.MiddleRight
Me.lblTables.BackColor = System.Drawing.Color.White
Me.lblTables.Cursor = System.Windows.Forms.Cursors.Default
Me.lblTables.Font = New System.Drawing.Font("Palatino Linotype", 12!)
Me.lblTables.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblTables.Location = New System.Drawing.Point(101, 8)
Me.lblTables.Name = "lblTables"
Me.lblTables.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblTables.Size = New System.Drawing.Size(81, 33)
Me.lblTables.TabIndex = 668
Me.lblTables.Text = "Tables:"
Me.lblTables.TextAlign = System.Drawing.ContentAlignment.MiddleRight
Me.txtIndexes.AcceptsReturn = True
Me.txtIndexes.BackColor = System.Drawing.Color.Gold
Me.txtIndexes.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtIndexes.Font = New System.Drawing.Font("Palatino Linotype", 12!, System.Drawing.FontStyle.Bold)
Me.txtIndexes.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtIndexes.Location = New System.Drawing.Point(691, 8)
Me.txtIndexes.MaxLength = 0
Me.txtIndexes.Name = "txtIndexes"
Me.txtIndexes.ReadOnly = True
Me.txtIndexes.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtIndexes.Size = New System.Drawing.Size(81, 29)
Me.txtIndexes.TabIndex = 3
Me.txtIndexes.Text = "Indexes"
Me.txtIndexes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
Me.txtAlter.AcceptsReturn = True
Me.txtAlter.BackColor = System.Drawing.Color.Gold
Me.txtAlter.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtAlter.Font = New System.Drawing.Font("Palatino Linotype", 12!, System.Drawing.FontStyle.Bold)
Me.txtAlter.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtAlter.Location = New System.Drawing.Point(691, 44)
Me.txtAlter.MaxLength = 0
Me.txtAlter.Name = "txtAlter"
Me.txtAlter.ReadOnly = True
Me.txtAlter.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtAlter.Size = New System.Drawing.Size(81, 29)
Me.txtAlter.TabIndex = 4
Me.txtAlter.Text = "Alter"
Me.txtAlter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
Me.lblSQL.BackColor = System.Drawing.Color.White
Me.lblSQL.Cursor = System.Windows.Forms.Cursors.Default
Me.lblSQL.Font = New System.Drawing.Font("Palatino Linotype", 12!)
Me.lblSQL.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblSQL.Location = New System.Drawing.Point(15, 492)
Me.lblSQL.Name = "lblSQL"
Me.lblSQL.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblSQL.Size = New System.Drawing.Size(80, 26)
Me.lblSQL.TabIndex = 667
Me.lblSQL.Text = "SQL:"
Me.lblSQL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
Me.txtText.BackColor = System.Drawing.Color.Gold
Me.txtText.Font = New System.Drawing.Font("Palatino Linotype", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtText.Location = New System.Drawing.Point(101, 489)
Me.txtText.MaxLength = 100
Me.txtText.Name = "txtText"
Me.txtText.Size = New System.Drawing.Size(671, 29)
Me.txtText.TabIndex = 7
Me.txtMessage.BackColor = System.Drawing.Color.Gray
Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtMessage.Location = New System.Drawing.Point(12, 524)
Me.txtMessage.MaxLength = 100
Me.txtMessage.Name = "txtMessage"
Me.txtMessage.ReadOnly = True
Me.txtMessage.Size = New System.Drawing.Size(760, 29)
Me.txtMessage.TabIndex = 666
Me.picUpdate.BackColor = System.Drawing.SystemColors.Control
Me.picUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Default
Me.picUpdate.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.picUpdate.ForeColor = System.Drawing.SystemColors.ControlText
Me.picUpdate.Image = CType(resources.GetObject("picUpdate.Image"), System.Drawing.Image)
Me.picUpdate.Location = New System.Drawing.Point(16, 248)
Me.picUpdate.Name = "picUpdate"
Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.picUpdate.Size = New System.Drawing.Size(81, 81)
Me.picUpdate.TabIndex = 665
Me.picUpdate.TabStop = False
Me.txtUpdate.AcceptsReturn = True
Me.txtUpdate.BackColor = System.Drawing.Color.Gold
Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12!, System.Drawing.FontStyle.Bold)
Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtUpdate.Location = New System.Drawing.Point(16, 329)
Me.txtUpdate.MaxLength = 0
Me.txtUpdate.Name = "txtUpdate"
Me.txtUpdate.ReadOnly = True
Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
Me.txtUpdate.TabIndex = 5
Me.txtUpdate.Text = "Update"
Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
Me.txtDocument.AcceptsReturn = True
Me.txtDocument.BackColor = System.Drawing.Color.Gold
Me.txtDocument.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtDocument.Font = New System.Drawing.Font("Palatino Linotype", 10!, System.Drawing.FontStyle.Bold)
Me.txtDocument.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtDocument.Location = New System.Drawing.Point(14, 216)
Me.txtDocument.MaxLength = 0
Me.txtDocument.Multiline = True
Me.txtDocument.Name = "txtDocument"
Me.txtDocument.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtDocument.Size = New System.Drawing.Size(81, 26)
Me.txtDocument.TabIndex = 1
Me.txtDocument.Text = "Document"
Me.txtDocument.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
Me.picDocument.BackColor = System.Drawing.SystemColors.Control
Me.picDocument.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
Me.picDocument.Cursor = System.Windows.Forms.Cursors.Default
Me.picDocument.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.picDocument.ForeColor = System.Drawing.SystemColors.ControlText
Me.picDocument.Image = CType(resources.GetObject("picDocument.Image"), System.Drawing.Image)
Me.picDocument.Location = New System.Drawing.Point(14, 136)
Me.picDocument.Name = "picDocument"
Me.picDocument.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.picDocument.Size = New System.Drawing.Size(81, 81)
Me.picDocument.TabIndex = 664
Me.picDocument.TabStop = False
Me.txtVersionDate.AcceptsReturn = True
Me.txtVersionDate.BackColor = System.Drawing.Color.Gray
Me.txtVersionDate.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtVersionDate.Enabled = False
Me.txtVersionDate.Font = New System.Drawing.Font("Palatino Linotype", 12!, System.Drawing.FontStyle.Bold)
Me.txtVersionDate.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtVersionDate.Location = New System.Drawing.Point(533, 230)
Me.txtVersionDate.MaxLength = 0
Me.txtVersionDate.Name = "txtVersionDate"
Me.txtVersionDate.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtVersionDate.Size = New System.Drawing.Size(239, 29)
Me.txtVersionDate.TabIndex = 663
Me.txtVersionDate.TabStop = False
Me.txtVersionDate.Text = " "
Me.lblVersionDate.BackColor = System.Drawing.Color.White
Me.lblVersionDate.Cursor = System.Windows.Forms.Cursors.Default
Me.lblVersionDate.Font = New System.Drawing.Font("Palatino Linotype", 12!)
Me.lblVersionDate.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblVersionDate.Location = New System.Drawing.Point(382, 230)
Me.lblVersionDate.Name = "lblVersionDate"
Me.lblVersionDate.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblVersionDate.Size = New System.Drawing.Size(136, 33)
Me.lblVersionDate.TabIndex = 662
Me.lblVersionDate.Text = "Version Date:"
Me.lblVersionDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
Me.txtVersion.AcceptsReturn = True
Me.txtVersion.BackColor = System.Drawing.Color.Gray
Me.txtVersion.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtVersion.Enabled = False
Me.txtVersion.Font = New System.Drawing.Font("Palatino Linotype", 12!, System.Drawing.FontStyle.Bold)
Me.txtVersion.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtVersion.Location = New System.Drawing.Point(533, 193)
Me.txtVersion.MaxLength = 0
Me.txtVersion.Name = "txtVersion"
Me.txtVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtVersion.Size = New System.Drawing.Size(147, 29)
Me.txtVersion.TabIndex = 660
Me.txtVersion.TabStop = False
Me.txtVersion.Text = " "
Me.lblVersion.BackColor = System.Drawing.Color.White
Me.lblVersion.Cursor = System.Windows.Forms.Cursors.Default
Me.lblVersion.Font = New System.Drawing.Font("Palatino Linotype", 12!)
Me.lblVersion.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblVersion.Location = New System.Drawing.Point(382, 193)
Me.lblVersion.Name = "lblVersion"
Me.lblVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblVersion.Size = New System.Drawing.Size(136, 33)
Me.lblVersion.TabIndex = 661
Me.lblVersion.Text = "Version:"
Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
Me.txtTotalTables.AcceptsReturn = True
Me.txtTotalTables.BackColor = System.Drawing.Color.Gray
Me.txtTotalTables.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtTotalTables.Enabled = False
Me.txtTotalTables.Font = New System.Drawing.Font("Palatino Linotype", 12!, System.Drawing.FontStyle.Bold)
Me.txtTotalTables.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtTotalTables.Location = New System.Drawing.Point(533, 157)
Me.txtTotalTables.MaxLength = 0
Me.txtTotalTables.Name = "txtTotalTables"
Me.txtTotalTables.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtTotalTables.Size = New System.Drawing.Size(147, 29)
Me.txtTotalTables.TabIndex = 659
Me.txtTotalTables.TabStop = False
Me.txtTotalTables.Text = " "
Me.lblTotalTables.BackColor = System.Drawing.Color.White
Me.lblTotalTables.Cursor = System.Windows.Forms.Cursors.Default
Me.lblTotalTables.Font = New System.Drawing.Font("Palatino Linotype", 12!)
Me.lblTotalTables.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblTotalTables.Location = New System.Drawing.Point(382, 157)
Me.lblTotalTables.Name = "lblTotalTables"
Me.lblTotalTables.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblTotalTables.Size = New System.Drawing.Size(136, 33)
Me.lblTotalTables.TabIndex = 658
Me.lblTotalTables.Text = "Total Tables:"
Me.lblTotalTables.TextAlign = System.Drawing.ContentAlignment.MiddleRight
Me.lstForms.BackColor = System.Drawing.Color.Gray
Me.lstForms.Enabled = False
Me.lstForms.Font = New System.Drawing.Font("Palatino Linotype", 12!)
Me.lstForms.FormattingEnabled = True
Me.lstForms.ItemHeight = 22
Me.lstForms.Location = New System.Drawing.Point(101, 300)
Me.lstForms.Name = "lstForms"
Me.lstForms.Size = New System.Drawing.Size(670, 180)
Me.lstForms.TabIndex = 657
Me.lblForms.BackColor = System.Drawing.Color.White
Me.lblForms.Cursor = System.Windows.Forms.Cursors.Default
Me.lblForms.Font = New System.Drawing.Font("Palatino Linotype", 12!)
Me.lblForms.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblForms.Location = New System.Drawing.Point(101, 267)
Me.lblForms.Name = "lblForms"
Me.lblForms.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblForms.Size = New System.Drawing.Size(180, 26)
Me.lblForms.TabIndex = 656
Me.lblForms.Text = "Forms Where Used:"
Me.lblForms.TextAlign = System.Drawing.ContentAlignment.MiddleRight
Me.txtSpace.AcceptsReturn = True
Me.txtSpace.BackColor = System.Drawing.Color.Gray
Me.txtSpace.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtSpace.Enabled = False
Me.txtSpace.Font = New System.Drawing.Font("Palatino Linotype", 12!, System.Drawing.FontStyle.Bold)
Me.txtSpace.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtSpace.Location = New System.Drawing.Point(533, 118)
Me.txtSpace.MaxLength = 0
Me.txtSpace.Name = "txtSpace"
Me.txtSpace.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtSpace.Size = New System.Drawing.Size(147, 29)
Me.txtSpace.TabIndex = 654
Me.txtSpace.TabStop = False
Me.txtSpace.Text = " "
Me.lblSpace.BackColor = System.Drawing.Color.White
Me.lblSpace.Cursor = System.Windows.Forms.Cursors.Default
Me.lblSpace.Font = New System.Drawing.Font("Palatino Linotype", 12!)
Me.lblSpace.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblSpace.Location = New System.Drawing.Point(382, 118)
Me.lblSpace.Name = "lblSpace"
Me.lblSpace.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblSpace.Size = New System.Drawing.Size(136, 33)
Me.lblSpace.TabIndex = 655
Me.lblSpace.Text = "Space (bytes):"
Me.lblSpace.TextAlign = System.Drawing.ContentAlignment.MiddleRight
Me.lstTables.BackColor = System.Drawing.Color.Gold
Me.lstTables.Font = New System.Drawing.Font("Palatino Linotype", 12!)
Me.lstTables.FormattingEnabled = True
Me.lstTables.ItemHeight = 22
Me.lstTables.Location = New System.Drawing.Point(101, 51)
Me.lstTables.Name = "lstTables"
Me.lstTables.Size = New System.Drawing.Size(275, 202)
Me.lstTables.TabIndex = 2
Me.txtMenu.BackColor = System.Drawing.Color.Gold
Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12!, System.Drawing.FontStyle.Bold)
Me.txtMenu.Location = New System.Drawing.Point(15, 94)
Me.txtMenu.Name = "txtMenu"
Me.txtMenu.ReadOnly = True
Me.txtMenu.Size = New System.Drawing.Size(80, 29)
Me.txtMenu.TabIndex = 0
Me.txtMenu.Text = "Menu"
Me.txtMenu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
Me.picMenu.Image = CType(resources.GetObject("picMenu.Image"), System.Drawing.Image)
Me.picMenu.Location = New System.Drawing.Point(15, 8)
Me.picMenu.Name = "picMenu"
Me.picMenu.Size = New System.Drawing.Size(80, 80)
Me.picMenu.TabIndex = 653
Me.picMenu.TabStop = False
Me.txtPrior.BackColor = System.Drawing.Color.Gold
Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12!, System.Drawing.FontStyle.Bold)
Me.txtPrior.Location = New System.Drawing.Point(15, 450)
Me.txtPrior.Name = "txtPrior"
Me.txtPrior.ReadOnly = True
Me.txtPrior.Size = New System.Drawing.Size(83, 29)
Me.txtPrior.TabIndex = 6
Me.txtPrior.Text = "Prior"
Me.txtPrior.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
Me.picPrior.Image = CType(resources.GetObject("picPrior.Image"), System.Drawing.Image)
Me.picPrior.Location = New System.Drawing.Point(15, 368)
Me.picPrior.Name = "picPrior"
Me.picPrior.Size = New System.Drawing.Size(81, 81)
Me.picPrior.TabIndex = 677
Me.picPrior.TabStop = False
Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.Color.DarkSlateBlue
Me.ClientSize = New System.Drawing.Size(784, 561)
Me.Controls.Add(Me.txtPrior)
Me.Controls.Add(Me.picPrior)
Me.Controls.Add(Me.txtFilename)
Me.Controls.Add(Me.lblFilename)
Me.Controls.Add(Me.txtRows)
Me.Controls.Add(Me.lblRows)
Me.Controls.Add(Me.lblTables)
Me.Controls.Add(Me.txtIndexes)
Me.Controls.Add(Me.txtAlter)
Me.Controls.Add(Me.lblSQL)
Me.Controls.Add(Me.txtText)
Me.Controls.Add(Me.txtMessage)
Me.Controls.Add(Me.picUpdate)
Me.Controls.Add(Me.txtUpdate)
Me.Controls.Add(Me.txtDocument)
Me.Controls.Add(Me.picDocument)
Me.Controls.Add(Me.txtVersionDate)
Me.Controls.Add(Me.lblVersionDate)
Me.Controls.Add(Me.txtVersion)
Me.Controls.Add(Me.lblVersion)
Me.Controls.Add(Me.txtTotalTables)
Me.Controls.Add(Me.lblTotalTables)
Me.Controls.Add(Me.lstForms)
Me.Controls.Add(Me.lblForms)
Me.Controls.Add(Me.txtSpace)
Me.Controls.Add(Me.lblSpace)
Me.Controls.Add(Me.lstTables)
Me.Controls.Add(Me.txtMenu)
Me.Controls.Add(Me.picMenu)
Me.Name = "frmIMSH020"
Me.Text = "HERON Database Information and Updates"
CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.picDocument, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)
Me.PerformLayout()
End Sub
	Public WithEvents txtFilename As System.Windows.Forms.TextBox
	Public WithEvents lblFilename As System.Windows.Forms.Label
	Public WithEvents txtRows As System.Windows.Forms.TextBox
	Public WithEvents lblRows As System.Windows.Forms.Label
	Public WithEvents lblTables As System.Windows.Forms.Label
	Public WithEvents txtIndexes As System.Windows.Forms.TextBox
	Public WithEvents txtAlter As System.Windows.Forms.TextBox
	Public WithEvents lblSQL As System.Windows.Forms.Label
	Friend WithEvents txtText As System.Windows.Forms.TextBox
	Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	Public WithEvents picUpdate As System.Windows.Forms.PictureBox
	Public WithEvents txtUpdate As System.Windows.Forms.TextBox
	Public WithEvents txtDocument As System.Windows.Forms.TextBox
	Public WithEvents picDocument As System.Windows.Forms.PictureBox
	Public WithEvents txtVersionDate As System.Windows.Forms.TextBox
	Public WithEvents lblVersionDate As System.Windows.Forms.Label
	Public WithEvents txtVersion As System.Windows.Forms.TextBox
	Public WithEvents lblVersion As System.Windows.Forms.Label
	Public WithEvents txtTotalTables As System.Windows.Forms.TextBox
	Public WithEvents lblTotalTables As System.Windows.Forms.Label
	Friend WithEvents lstForms As System.Windows.Forms.ListBox
	Public WithEvents lblForms As System.Windows.Forms.Label
	Public WithEvents txtSpace As System.Windows.Forms.TextBox
	Public WithEvents lblSpace As System.Windows.Forms.Label
	Friend WithEvents lstTables As System.Windows.Forms.ListBox
	Friend WithEvents txtMenu As System.Windows.Forms.TextBox
	Friend WithEvents picMenu As System.Windows.Forms.PictureBox
	Friend WithEvents txtPrior As System.Windows.Forms.TextBox
	Friend WithEvents picPrior As System.Windows.Forms.PictureBox
#End Region
End Class
