<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmIMSH042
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
	Friend WithEvents txtSyndromeID As System.Windows.Forms.TextBox
	Friend WithEvents picPrior As System.Windows.Forms.PictureBox
	Friend WithEvents txtPrior As System.Windows.Forms.TextBox
	Friend WithEvents txtMenu As System.Windows.Forms.TextBox
	Friend WithEvents picMenu As System.Windows.Forms.PictureBox
	Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	Public WithEvents picDelete As System.Windows.Forms.PictureBox
	Public WithEvents txtDelete As System.Windows.Forms.TextBox
	Public WithEvents picUpdate As System.Windows.Forms.PictureBox
	Public WithEvents txtUpdate As System.Windows.Forms.TextBox
	Public WithEvents txtCategory As System.Windows.Forms.TextBox
	Friend WithEvents lstCategories As System.Windows.Forms.ListBox
	Public WithEvents lblCategory As System.Windows.Forms.Label
	Public WithEvents lblPerMillion As System.Windows.Forms.Label
	Public WithEvents txtIncidence As System.Windows.Forms.TextBox
	Public WithEvents lblIncidence As System.Windows.Forms.Label
	Public WithEvents txtDescription As System.Windows.Forms.TextBox
	Public WithEvents lblDescription As System.Windows.Forms.Label
	Public WithEvents picGenes As System.Windows.Forms.PictureBox
	Public WithEvents txtGenes As System.Windows.Forms.TextBox
	Public WithEvents txtAbbreviation As System.Windows.Forms.TextBox
	Public WithEvents lblAbbreviation As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH042))
Me.txtSyndromeID = New System.Windows.Forms.TextBox()
Me.picPrior = New System.Windows.Forms.PictureBox()
Me.txtPrior = New System.Windows.Forms.TextBox()
Me.txtMenu = New System.Windows.Forms.TextBox()
Me.picMenu = New System.Windows.Forms.PictureBox()
Me.txtMessage = New System.Windows.Forms.TextBox()
Me.picDelete = New System.Windows.Forms.PictureBox()
Me.txtDelete = New System.Windows.Forms.TextBox()
Me.picUpdate = New System.Windows.Forms.PictureBox()
Me.txtUpdate = New System.Windows.Forms.TextBox()
Me.txtCategory = New System.Windows.Forms.TextBox()
Me.lstCategories = New System.Windows.Forms.ListBox()
Me.lblCategory = New System.Windows.Forms.Label()
Me.lblPerMillion = New System.Windows.Forms.Label()
Me.txtIncidence = New System.Windows.Forms.TextBox()
Me.lblIncidence = New System.Windows.Forms.Label()
Me.txtDescription = New System.Windows.Forms.TextBox()
Me.lblDescription = New System.Windows.Forms.Label()
Me.picGenes = New System.Windows.Forms.PictureBox()
Me.txtGenes = New System.Windows.Forms.TextBox()
Me.txtAbbreviation = New System.Windows.Forms.TextBox()
Me.lblAbbreviation = New System.Windows.Forms.Label()
CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.picDelete, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.picGenes, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'txtSyndromeID
'
Me.txtSyndromeID.BackColor = System.Drawing.Color.Gold
Me.txtSyndromeID.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
Me.txtSyndromeID.Location = New System.Drawing.Point(12, 245)
Me.txtSyndromeID.Name = "txtSyndromeID"
Me.txtSyndromeID.ReadOnly = True
Me.txtSyndromeID.Size = New System.Drawing.Size(81, 29)
Me.txtSyndromeID.TabIndex = 683
Me.txtSyndromeID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
Me.txtSyndromeID.Visible = False
'
'picPrior
'
Me.picPrior.Image = CType(resources.GetObject("picPrior.Image"), System.Drawing.Image)
Me.picPrior.Location = New System.Drawing.Point(108, 10)
Me.picPrior.Name = "picPrior"
Me.picPrior.Size = New System.Drawing.Size(80, 80)
Me.picPrior.TabIndex = 1362
Me.picPrior.TabStop = False
'
'txtPrior
'
Me.txtPrior.BackColor = System.Drawing.Color.Gold
Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
Me.txtPrior.Location = New System.Drawing.Point(107, 92)
Me.txtPrior.Name = "txtPrior"
Me.txtPrior.ReadOnly = True
Me.txtPrior.Size = New System.Drawing.Size(81, 29)
Me.txtPrior.TabIndex = 1
Me.txtPrior.Text = "Prior"
Me.txtPrior.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'txtMenu
'
Me.txtMenu.BackColor = System.Drawing.Color.Gold
Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
Me.txtMenu.Location = New System.Drawing.Point(11, 92)
Me.txtMenu.Name = "txtMenu"
Me.txtMenu.ReadOnly = True
Me.txtMenu.Size = New System.Drawing.Size(81, 29)
Me.txtMenu.TabIndex = 0
Me.txtMenu.Text = "Menu"
Me.txtMenu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'picMenu
'
Me.picMenu.Image = CType(resources.GetObject("picMenu.Image"), System.Drawing.Image)
Me.picMenu.Location = New System.Drawing.Point(12, 10)
Me.picMenu.Name = "picMenu"
Me.picMenu.Size = New System.Drawing.Size(80, 80)
Me.picMenu.TabIndex = 1361
Me.picMenu.TabStop = False
'
'txtMessage
'
Me.txtMessage.BackColor = System.Drawing.Color.Gray
Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtMessage.Location = New System.Drawing.Point(12, 529)
Me.txtMessage.MaxLength = 100
Me.txtMessage.Name = "txtMessage"
Me.txtMessage.ReadOnly = True
Me.txtMessage.Size = New System.Drawing.Size(761, 29)
Me.txtMessage.TabIndex = 1367
'
'picDelete
'
Me.picDelete.BackColor = System.Drawing.SystemColors.Control
Me.picDelete.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
Me.picDelete.Cursor = System.Windows.Forms.Cursors.Default
Me.picDelete.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.picDelete.ForeColor = System.Drawing.SystemColors.ControlText
Me.picDelete.Image = CType(resources.GetObject("picDelete.Image"), System.Drawing.Image)
Me.picDelete.Location = New System.Drawing.Point(308, 10)
Me.picDelete.Name = "picDelete"
Me.picDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.picDelete.Size = New System.Drawing.Size(81, 81)
Me.picDelete.TabIndex = 1371
Me.picDelete.TabStop = False
'
'txtDelete
'
Me.txtDelete.AcceptsReturn = True
Me.txtDelete.BackColor = System.Drawing.Color.Gold
Me.txtDelete.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtDelete.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
Me.txtDelete.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtDelete.Location = New System.Drawing.Point(308, 92)
Me.txtDelete.MaxLength = 0
Me.txtDelete.Name = "txtDelete"
Me.txtDelete.ReadOnly = True
Me.txtDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtDelete.Size = New System.Drawing.Size(81, 29)
Me.txtDelete.TabIndex = 6
Me.txtDelete.Text = "Delete"
Me.txtDelete.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'picUpdate
'
Me.picUpdate.BackColor = System.Drawing.SystemColors.Control
Me.picUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Default
Me.picUpdate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.picUpdate.ForeColor = System.Drawing.SystemColors.ControlText
Me.picUpdate.Image = CType(resources.GetObject("picUpdate.Image"), System.Drawing.Image)
Me.picUpdate.Location = New System.Drawing.Point(405, 10)
Me.picUpdate.Name = "picUpdate"
Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.picUpdate.Size = New System.Drawing.Size(81, 81)
Me.picUpdate.TabIndex = 1370
Me.picUpdate.TabStop = False
'
'txtUpdate
'
Me.txtUpdate.AcceptsReturn = True
Me.txtUpdate.BackColor = System.Drawing.Color.Gold
Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtUpdate.Location = New System.Drawing.Point(405, 92)
Me.txtUpdate.MaxLength = 0
Me.txtUpdate.Name = "txtUpdate"
Me.txtUpdate.ReadOnly = True
Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
Me.txtUpdate.TabIndex = 7
Me.txtUpdate.Text = "Update"
Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'txtCategory
'
Me.txtCategory.AcceptsReturn = True
Me.txtCategory.BackColor = System.Drawing.Color.White
Me.txtCategory.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtCategory.Enabled = False
Me.txtCategory.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtCategory.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtCategory.Location = New System.Drawing.Point(137, 210)
Me.txtCategory.MaxLength = 0
Me.txtCategory.Name = "txtCategory"
Me.txtCategory.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtCategory.Size = New System.Drawing.Size(635, 29)
Me.txtCategory.TabIndex = 1375
'
'lstCategories
'
Me.lstCategories.BackColor = System.Drawing.Color.Gold
Me.lstCategories.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
Me.lstCategories.FormattingEnabled = True
Me.lstCategories.ItemHeight = 22
Me.lstCategories.Location = New System.Drawing.Point(137, 245)
Me.lstCategories.Name = "lstCategories"
Me.lstCategories.Size = New System.Drawing.Size(636, 246)
Me.lstCategories.TabIndex = 5
'
'lblCategory
'
Me.lblCategory.BackColor = System.Drawing.Color.LightGray
Me.lblCategory.Cursor = System.Windows.Forms.Cursors.Default
Me.lblCategory.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblCategory.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblCategory.Location = New System.Drawing.Point(14, 210)
Me.lblCategory.Name = "lblCategory"
Me.lblCategory.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblCategory.Size = New System.Drawing.Size(117, 26)
Me.lblCategory.TabIndex = 1380
Me.lblCategory.Text = "Category:"
Me.lblCategory.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'lblPerMillion
'
Me.lblPerMillion.BackColor = System.Drawing.Color.Silver
Me.lblPerMillion.Cursor = System.Windows.Forms.Cursors.Default
Me.lblPerMillion.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblPerMillion.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblPerMillion.Location = New System.Drawing.Point(257, 175)
Me.lblPerMillion.Name = "lblPerMillion"
Me.lblPerMillion.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblPerMillion.Size = New System.Drawing.Size(99, 26)
Me.lblPerMillion.TabIndex = 1379
Me.lblPerMillion.Text = "per million"
Me.lblPerMillion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'txtIncidence
'
Me.txtIncidence.AcceptsReturn = True
Me.txtIncidence.BackColor = System.Drawing.Color.Gold
Me.txtIncidence.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtIncidence.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtIncidence.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtIncidence.Location = New System.Drawing.Point(137, 175)
Me.txtIncidence.MaxLength = 6
Me.txtIncidence.Name = "txtIncidence"
Me.txtIncidence.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtIncidence.Size = New System.Drawing.Size(114, 29)
Me.txtIncidence.TabIndex = 4
'
'lblIncidence
'
Me.lblIncidence.BackColor = System.Drawing.Color.Silver
Me.lblIncidence.Cursor = System.Windows.Forms.Cursors.Default
Me.lblIncidence.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblIncidence.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblIncidence.Location = New System.Drawing.Point(14, 175)
Me.lblIncidence.Name = "lblIncidence"
Me.lblIncidence.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblIncidence.Size = New System.Drawing.Size(117, 26)
Me.lblIncidence.TabIndex = 1378
Me.lblIncidence.Text = "Incidence:"
Me.lblIncidence.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'txtDescription
'
Me.txtDescription.AcceptsReturn = True
Me.txtDescription.BackColor = System.Drawing.Color.Gold
Me.txtDescription.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtDescription.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtDescription.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtDescription.Location = New System.Drawing.Point(137, 143)
Me.txtDescription.MaxLength = 0
Me.txtDescription.Name = "txtDescription"
Me.txtDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtDescription.Size = New System.Drawing.Size(635, 29)
Me.txtDescription.TabIndex = 3
'
'lblDescription
'
Me.lblDescription.BackColor = System.Drawing.Color.Silver
Me.lblDescription.Cursor = System.Windows.Forms.Cursors.Default
Me.lblDescription.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblDescription.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblDescription.Location = New System.Drawing.Point(14, 143)
Me.lblDescription.Name = "lblDescription"
Me.lblDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblDescription.Size = New System.Drawing.Size(117, 26)
Me.lblDescription.TabIndex = 1377
Me.lblDescription.Text = "Description:"
Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'picGenes
'
Me.picGenes.BackColor = System.Drawing.SystemColors.Control
Me.picGenes.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
Me.picGenes.Cursor = System.Windows.Forms.Cursors.Default
Me.picGenes.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.picGenes.ForeColor = System.Drawing.SystemColors.ControlText
Me.picGenes.Image = CType(resources.GetObject("picGenes.Image"), System.Drawing.Image)
Me.picGenes.Location = New System.Drawing.Point(207, 10)
Me.picGenes.Name = "picGenes"
Me.picGenes.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.picGenes.Size = New System.Drawing.Size(81, 81)
Me.picGenes.TabIndex = 1382
Me.picGenes.TabStop = False
'
'txtGenes
'
Me.txtGenes.AcceptsReturn = True
Me.txtGenes.BackColor = System.Drawing.Color.Gold
Me.txtGenes.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtGenes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
Me.txtGenes.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtGenes.Location = New System.Drawing.Point(207, 92)
Me.txtGenes.MaxLength = 0
Me.txtGenes.Name = "txtGenes"
Me.txtGenes.ReadOnly = True
Me.txtGenes.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtGenes.Size = New System.Drawing.Size(81, 29)
Me.txtGenes.TabIndex = 2
Me.txtGenes.Text = "Genes"
Me.txtGenes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'txtAbbreviation
'
Me.txtAbbreviation.AcceptsReturn = True
Me.txtAbbreviation.BackColor = System.Drawing.Color.Gold
Me.txtAbbreviation.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtAbbreviation.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtAbbreviation.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtAbbreviation.Location = New System.Drawing.Point(485, 175)
Me.txtAbbreviation.MaxLength = 6
Me.txtAbbreviation.Name = "txtAbbreviation"
Me.txtAbbreviation.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtAbbreviation.Size = New System.Drawing.Size(114, 29)
Me.txtAbbreviation.TabIndex = 1383
'
'lblAbbreviation
'
Me.lblAbbreviation.BackColor = System.Drawing.Color.Silver
Me.lblAbbreviation.Cursor = System.Windows.Forms.Cursors.Default
Me.lblAbbreviation.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblAbbreviation.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblAbbreviation.Location = New System.Drawing.Point(362, 175)
Me.lblAbbreviation.Name = "lblAbbreviation"
Me.lblAbbreviation.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblAbbreviation.Size = New System.Drawing.Size(117, 26)
Me.lblAbbreviation.TabIndex = 1384
Me.lblAbbreviation.Text = "Abbreviation:"
Me.lblAbbreviation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'frmIMSH042
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.Color.DarkSlateBlue
Me.ClientSize = New System.Drawing.Size(784, 561)
Me.Controls.Add(Me.txtAbbreviation)
Me.Controls.Add(Me.lblAbbreviation)
Me.Controls.Add(Me.picGenes)
Me.Controls.Add(Me.txtGenes)
Me.Controls.Add(Me.txtCategory)
Me.Controls.Add(Me.lstCategories)
Me.Controls.Add(Me.lblCategory)
Me.Controls.Add(Me.lblPerMillion)
Me.Controls.Add(Me.txtIncidence)
Me.Controls.Add(Me.lblIncidence)
Me.Controls.Add(Me.txtDescription)
Me.Controls.Add(Me.lblDescription)
Me.Controls.Add(Me.picDelete)
Me.Controls.Add(Me.txtDelete)
Me.Controls.Add(Me.picUpdate)
Me.Controls.Add(Me.txtUpdate)
Me.Controls.Add(Me.txtMessage)
Me.Controls.Add(Me.picPrior)
Me.Controls.Add(Me.txtPrior)
Me.Controls.Add(Me.txtMenu)
Me.Controls.Add(Me.picMenu)
Me.Controls.Add(Me.txtSyndromeID)
Me.Name = "frmIMSH042"
Me.Text = "HERON Update a Syndrome"
CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.picDelete, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.picGenes, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)
Me.PerformLayout()

End Sub
#End Region 
End Class
