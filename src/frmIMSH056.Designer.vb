<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH056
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH056))
		Me.picPrior = New System.Windows.Forms.PictureBox()
		Me.txtPrior = New System.Windows.Forms.TextBox()
		Me.txtMenu = New System.Windows.Forms.TextBox()
		Me.picMenu = New System.Windows.Forms.PictureBox()
		Me.txtMessage = New System.Windows.Forms.TextBox()
		Me.lblMutations = New System.Windows.Forms.Label()
		Me.lstMutations = New System.Windows.Forms.ListBox()
		Me.lblCategory = New System.Windows.Forms.Label()
		Me.txtCategory = New System.Windows.Forms.TextBox()
		Me.txtSyndrome = New System.Windows.Forms.TextBox()
		Me.lblSyndrome = New System.Windows.Forms.Label()
		Me.txtSyndromeID = New System.Windows.Forms.TextBox()
		Me.txtCategoryCode = New System.Windows.Forms.TextBox()
		Me.txtUserID = New System.Windows.Forms.TextBox()
		Me.txtGeneID = New System.Windows.Forms.TextBox()
		Me.txtGene = New System.Windows.Forms.TextBox()
		Me.lblGene = New System.Windows.Forms.Label()
		Me.txtUserName = New System.Windows.Forms.TextBox()
		Me.lblUser = New System.Windows.Forms.Label()
		Me.picAdd = New System.Windows.Forms.PictureBox()
		Me.txtAdd = New System.Windows.Forms.TextBox()
		Me.picDelete = New System.Windows.Forms.PictureBox()
		Me.txtDelete = New System.Windows.Forms.TextBox()
		Me.txtMutationDesc = New System.Windows.Forms.TextBox()
		Me.lblMutationDescription = New System.Windows.Forms.Label()
		Me.txtType = New System.Windows.Forms.TextBox()
		Me.lstTypes = New System.Windows.Forms.ListBox()
		Me.lblMutationType = New System.Windows.Forms.Label()
		CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picAdd, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picDelete, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'picPrior
		'
		Me.picPrior.Image = CType(resources.GetObject("picPrior.Image"), System.Drawing.Image)
		Me.picPrior.Location = New System.Drawing.Point(118, 12)
		Me.picPrior.Name = "picPrior"
		Me.picPrior.Size = New System.Drawing.Size(80, 80)
		Me.picPrior.TabIndex = 1362
		Me.picPrior.TabStop = False
		'
		'txtPrior
		'
		Me.txtPrior.BackColor = System.Drawing.Color.Gold
		Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtPrior.Location = New System.Drawing.Point(117, 93)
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
		Me.txtMenu.Location = New System.Drawing.Point(9, 93)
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
		Me.picMenu.Location = New System.Drawing.Point(9, 12)
		Me.picMenu.Name = "picMenu"
		Me.picMenu.Size = New System.Drawing.Size(80, 80)
		Me.picMenu.TabIndex = 1361
		Me.picMenu.TabStop = False
		'
		'txtMessage
		'
		Me.txtMessage.BackColor = System.Drawing.Color.Gray
		Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMessage.Location = New System.Drawing.Point(9, 521)
		Me.txtMessage.MaxLength = 100
		Me.txtMessage.Name = "txtMessage"
		Me.txtMessage.ReadOnly = True
		Me.txtMessage.Size = New System.Drawing.Size(761, 29)
		Me.txtMessage.TabIndex = 1363
		'
		'lblMutations
		'
		Me.lblMutations.BackColor = System.Drawing.Color.Silver
		Me.lblMutations.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMutations.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMutations.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMutations.Location = New System.Drawing.Point(9, 166)
		Me.lblMutations.Name = "lblMutations"
		Me.lblMutations.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMutations.Size = New System.Drawing.Size(92, 30)
		Me.lblMutations.TabIndex = 1365
		Me.lblMutations.Text = "Mutations:"
		Me.lblMutations.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lstMutations
		'
		Me.lstMutations.BackColor = System.Drawing.Color.Gold
		Me.lstMutations.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstMutations.FormattingEnabled = True
		Me.lstMutations.ItemHeight = 20
		Me.lstMutations.Location = New System.Drawing.Point(9, 211)
		Me.lstMutations.Name = "lstMutations"
		Me.lstMutations.Size = New System.Drawing.Size(383, 304)
		Me.lstMutations.TabIndex = 2
		'
		'lblCategory
		'
		Me.lblCategory.BackColor = System.Drawing.Color.Silver
		Me.lblCategory.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCategory.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCategory.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCategory.Location = New System.Drawing.Point(398, 52)
		Me.lblCategory.Name = "lblCategory"
		Me.lblCategory.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCategory.Size = New System.Drawing.Size(84, 30)
		Me.lblCategory.TabIndex = 1369
		Me.lblCategory.Text = "Category:"
		Me.lblCategory.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtCategory
		'
		Me.txtCategory.BackColor = System.Drawing.Color.White
		Me.txtCategory.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCategory.Location = New System.Drawing.Point(488, 52)
		Me.txtCategory.MaxLength = 100
		Me.txtCategory.Name = "txtCategory"
		Me.txtCategory.ReadOnly = True
		Me.txtCategory.Size = New System.Drawing.Size(280, 29)
		Me.txtCategory.TabIndex = 1370
		'
		'txtSyndrome
		'
		Me.txtSyndrome.BackColor = System.Drawing.Color.White
		Me.txtSyndrome.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSyndrome.Location = New System.Drawing.Point(398, 132)
		Me.txtSyndrome.MaxLength = 100
		Me.txtSyndrome.Name = "txtSyndrome"
		Me.txtSyndrome.ReadOnly = True
		Me.txtSyndrome.Size = New System.Drawing.Size(372, 29)
		Me.txtSyndrome.TabIndex = 1372
		'
		'lblSyndrome
		'
		Me.lblSyndrome.BackColor = System.Drawing.Color.Silver
		Me.lblSyndrome.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSyndrome.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSyndrome.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSyndrome.Location = New System.Drawing.Point(290, 132)
		Me.lblSyndrome.Name = "lblSyndrome"
		Me.lblSyndrome.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSyndrome.Size = New System.Drawing.Size(102, 30)
		Me.lblSyndrome.TabIndex = 1371
		Me.lblSyndrome.Text = "Syndrome:"
		Me.lblSyndrome.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtSyndromeID
		'
		Me.txtSyndromeID.BackColor = System.Drawing.Color.White
		Me.txtSyndromeID.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSyndromeID.Location = New System.Drawing.Point(60, 132)
		Me.txtSyndromeID.MaxLength = 100
		Me.txtSyndromeID.Name = "txtSyndromeID"
		Me.txtSyndromeID.ReadOnly = True
		Me.txtSyndromeID.Size = New System.Drawing.Size(45, 29)
		Me.txtSyndromeID.TabIndex = 1373
		Me.txtSyndromeID.Visible = False
		'
		'txtCategoryCode
		'
		Me.txtCategoryCode.BackColor = System.Drawing.Color.White
		Me.txtCategoryCode.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCategoryCode.Location = New System.Drawing.Point(117, 133)
		Me.txtCategoryCode.MaxLength = 100
		Me.txtCategoryCode.Name = "txtCategoryCode"
		Me.txtCategoryCode.ReadOnly = True
		Me.txtCategoryCode.Size = New System.Drawing.Size(45, 29)
		Me.txtCategoryCode.TabIndex = 1374
		Me.txtCategoryCode.Visible = False
		'
		'txtUserID
		'
		Me.txtUserID.BackColor = System.Drawing.Color.White
		Me.txtUserID.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtUserID.Location = New System.Drawing.Point(9, 132)
		Me.txtUserID.MaxLength = 100
		Me.txtUserID.Name = "txtUserID"
		Me.txtUserID.ReadOnly = True
		Me.txtUserID.Size = New System.Drawing.Size(45, 29)
		Me.txtUserID.TabIndex = 1380
		Me.txtUserID.Visible = False
		'
		'txtGeneID
		'
		Me.txtGeneID.BackColor = System.Drawing.Color.White
		Me.txtGeneID.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtGeneID.Location = New System.Drawing.Point(168, 133)
		Me.txtGeneID.MaxLength = 100
		Me.txtGeneID.Name = "txtGeneID"
		Me.txtGeneID.ReadOnly = True
		Me.txtGeneID.Size = New System.Drawing.Size(45, 29)
		Me.txtGeneID.TabIndex = 1379
		Me.txtGeneID.Visible = False
		'
		'txtGene
		'
		Me.txtGene.BackColor = System.Drawing.Color.White
		Me.txtGene.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtGene.Location = New System.Drawing.Point(398, 169)
		Me.txtGene.MaxLength = 100
		Me.txtGene.Name = "txtGene"
		Me.txtGene.ReadOnly = True
		Me.txtGene.Size = New System.Drawing.Size(372, 29)
		Me.txtGene.TabIndex = 1378
		'
		'lblGene
		'
		Me.lblGene.BackColor = System.Drawing.Color.Silver
		Me.lblGene.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblGene.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblGene.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblGene.Location = New System.Drawing.Point(290, 169)
		Me.lblGene.Name = "lblGene"
		Me.lblGene.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblGene.Size = New System.Drawing.Size(102, 30)
		Me.lblGene.TabIndex = 1377
		Me.lblGene.Text = "Gene:"
		Me.lblGene.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtUserName
		'
		Me.txtUserName.BackColor = System.Drawing.Color.White
		Me.txtUserName.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtUserName.Location = New System.Drawing.Point(488, 12)
		Me.txtUserName.MaxLength = 100
		Me.txtUserName.Name = "txtUserName"
		Me.txtUserName.ReadOnly = True
		Me.txtUserName.Size = New System.Drawing.Size(280, 29)
		Me.txtUserName.TabIndex = 1376
		'
		'lblUser
		'
		Me.lblUser.BackColor = System.Drawing.Color.Silver
		Me.lblUser.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblUser.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblUser.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblUser.Location = New System.Drawing.Point(398, 12)
		Me.lblUser.Name = "lblUser"
		Me.lblUser.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblUser.Size = New System.Drawing.Size(84, 30)
		Me.lblUser.TabIndex = 1375
		Me.lblUser.Text = "User:"
		Me.lblUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'picAdd
		'
		Me.picAdd.BackColor = System.Drawing.SystemColors.Control
		Me.picAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picAdd.Cursor = System.Windows.Forms.Cursors.Default
		Me.picAdd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picAdd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picAdd.Image = CType(resources.GetObject("picAdd.Image"), System.Drawing.Image)
		Me.picAdd.Location = New System.Drawing.Point(214, 11)
		Me.picAdd.Name = "picAdd"
		Me.picAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picAdd.Size = New System.Drawing.Size(81, 81)
		Me.picAdd.TabIndex = 1384
		Me.picAdd.TabStop = False
		'
		'txtAdd
		'
		Me.txtAdd.AcceptsReturn = True
		Me.txtAdd.BackColor = System.Drawing.Color.Gold
		Me.txtAdd.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAdd.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtAdd.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAdd.Location = New System.Drawing.Point(214, 94)
		Me.txtAdd.MaxLength = 0
		Me.txtAdd.Name = "txtAdd"
		Me.txtAdd.ReadOnly = True
		Me.txtAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAdd.Size = New System.Drawing.Size(81, 29)
		Me.txtAdd.TabIndex = 5
		Me.txtAdd.Text = "Add"
		Me.txtAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'picDelete
		'
		Me.picDelete.BackColor = System.Drawing.SystemColors.Control
		Me.picDelete.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picDelete.Cursor = System.Windows.Forms.Cursors.Default
		Me.picDelete.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picDelete.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picDelete.Image = CType(resources.GetObject("picDelete.Image"), System.Drawing.Image)
		Me.picDelete.Location = New System.Drawing.Point(311, 11)
		Me.picDelete.Name = "picDelete"
		Me.picDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picDelete.Size = New System.Drawing.Size(81, 81)
		Me.picDelete.TabIndex = 1383
		Me.picDelete.TabStop = False
		'
		'txtDelete
		'
		Me.txtDelete.AcceptsReturn = True
		Me.txtDelete.BackColor = System.Drawing.Color.Gold
		Me.txtDelete.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDelete.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtDelete.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDelete.Location = New System.Drawing.Point(311, 94)
		Me.txtDelete.MaxLength = 0
		Me.txtDelete.Name = "txtDelete"
		Me.txtDelete.ReadOnly = True
		Me.txtDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDelete.Size = New System.Drawing.Size(81, 29)
		Me.txtDelete.TabIndex = 6
		Me.txtDelete.Text = "Delete"
		Me.txtDelete.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtMutationDesc
		'
		Me.txtMutationDesc.BackColor = System.Drawing.Color.Gold
		Me.txtMutationDesc.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMutationDesc.Location = New System.Drawing.Point(398, 486)
		Me.txtMutationDesc.MaxLength = 100
		Me.txtMutationDesc.Name = "txtMutationDesc"
		Me.txtMutationDesc.Size = New System.Drawing.Size(372, 29)
		Me.txtMutationDesc.TabIndex = 4
		'
		'lblMutationDescription
		'
		Me.lblMutationDescription.BackColor = System.Drawing.Color.Silver
		Me.lblMutationDescription.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMutationDescription.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMutationDescription.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMutationDescription.Location = New System.Drawing.Point(398, 453)
		Me.lblMutationDescription.Name = "lblMutationDescription"
		Me.lblMutationDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMutationDescription.Size = New System.Drawing.Size(180, 30)
		Me.lblMutationDescription.TabIndex = 1385
		Me.lblMutationDescription.Text = "Mutation description:"
		Me.lblMutationDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtType
		'
		Me.txtType.AcceptsReturn = True
		Me.txtType.BackColor = System.Drawing.Color.Gray
		Me.txtType.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtType.Enabled = False
		Me.txtType.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.txtType.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtType.Location = New System.Drawing.Point(398, 250)
		Me.txtType.MaxLength = 0
		Me.txtType.Name = "txtType"
		Me.txtType.ReadOnly = True
		Me.txtType.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtType.Size = New System.Drawing.Size(370, 29)
		Me.txtType.TabIndex = 1389
		Me.txtType.Text = " "
		'
		'lstTypes
		'
		Me.lstTypes.BackColor = System.Drawing.Color.Gold
		Me.lstTypes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lstTypes.FormattingEnabled = True
		Me.lstTypes.ItemHeight = 22
		Me.lstTypes.Location = New System.Drawing.Point(398, 285)
		Me.lstTypes.Name = "lstTypes"
		Me.lstTypes.Size = New System.Drawing.Size(370, 158)
		Me.lstTypes.TabIndex = 3
		'
		'lblMutationType
		'
		Me.lblMutationType.BackColor = System.Drawing.Color.Silver
		Me.lblMutationType.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMutationType.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.lblMutationType.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMutationType.Location = New System.Drawing.Point(398, 211)
		Me.lblMutationType.Name = "lblMutationType"
		Me.lblMutationType.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMutationType.Size = New System.Drawing.Size(129, 33)
		Me.lblMutationType.TabIndex = 1388
		Me.lblMutationType.Text = "Mutation Type:"
		Me.lblMutationType.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'frmIMSH056
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.DarkSlateBlue
		Me.ClientSize = New System.Drawing.Size(784, 562)
		Me.Controls.Add(Me.txtType)
		Me.Controls.Add(Me.lstTypes)
		Me.Controls.Add(Me.lblMutationType)
		Me.Controls.Add(Me.txtMutationDesc)
		Me.Controls.Add(Me.lblMutationDescription)
		Me.Controls.Add(Me.picAdd)
		Me.Controls.Add(Me.txtAdd)
		Me.Controls.Add(Me.picDelete)
		Me.Controls.Add(Me.txtDelete)
		Me.Controls.Add(Me.txtUserID)
		Me.Controls.Add(Me.txtGeneID)
		Me.Controls.Add(Me.txtGene)
		Me.Controls.Add(Me.lblGene)
		Me.Controls.Add(Me.txtUserName)
		Me.Controls.Add(Me.lblUser)
		Me.Controls.Add(Me.txtCategoryCode)
		Me.Controls.Add(Me.txtSyndromeID)
		Me.Controls.Add(Me.txtSyndrome)
		Me.Controls.Add(Me.lblSyndrome)
		Me.Controls.Add(Me.txtCategory)
		Me.Controls.Add(Me.lblCategory)
		Me.Controls.Add(Me.lblMutations)
		Me.Controls.Add(Me.lstMutations)
		Me.Controls.Add(Me.txtMessage)
		Me.Controls.Add(Me.picPrior)
		Me.Controls.Add(Me.txtPrior)
		Me.Controls.Add(Me.txtMenu)
		Me.Controls.Add(Me.picMenu)
		Me.Name = "frmIMSH056"
		Me.Text = "HERON - Update Personal Genetics - Mutations"
		CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picAdd, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picDelete, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents picPrior As System.Windows.Forms.PictureBox
	Friend WithEvents txtPrior As System.Windows.Forms.TextBox
	Friend WithEvents txtMenu As System.Windows.Forms.TextBox
	Friend WithEvents picMenu As System.Windows.Forms.PictureBox
	Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	Public WithEvents lblMutations As System.Windows.Forms.Label
	Friend WithEvents lstMutations As System.Windows.Forms.ListBox
	Public WithEvents lblCategory As System.Windows.Forms.Label
	Friend WithEvents txtCategory As System.Windows.Forms.TextBox
	Friend WithEvents txtSyndrome As System.Windows.Forms.TextBox
	Public WithEvents lblSyndrome As System.Windows.Forms.Label
	Friend WithEvents txtSyndromeID As System.Windows.Forms.TextBox
	Friend WithEvents txtCategoryCode As System.Windows.Forms.TextBox
	Friend WithEvents txtUserID As System.Windows.Forms.TextBox
	Friend WithEvents txtGeneID As System.Windows.Forms.TextBox
	Friend WithEvents txtGene As System.Windows.Forms.TextBox
	Public WithEvents lblGene As System.Windows.Forms.Label
	Friend WithEvents txtUserName As System.Windows.Forms.TextBox
	Public WithEvents lblUser As System.Windows.Forms.Label
	Public WithEvents txtAdd As System.Windows.Forms.TextBox
	Public WithEvents txtDelete As System.Windows.Forms.TextBox
	Friend WithEvents txtMutationDesc As System.Windows.Forms.TextBox
	Public WithEvents lblMutationDescription As System.Windows.Forms.Label
	Public WithEvents txtType As System.Windows.Forms.TextBox
	Friend WithEvents lstTypes As System.Windows.Forms.ListBox
	Public WithEvents lblMutationType As System.Windows.Forms.Label
	Friend WithEvents picAdd As System.Windows.Forms.PictureBox
	Friend WithEvents picDelete As System.Windows.Forms.PictureBox
#End Region 
End Class
