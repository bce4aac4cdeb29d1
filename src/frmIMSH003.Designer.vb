<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH003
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
	Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	Friend WithEvents txtMenu As System.Windows.Forms.TextBox
	Friend WithEvents picMenu As System.Windows.Forms.PictureBox
	Public WithEvents txtShoppingListID As System.Windows.Forms.TextBox
	Public WithEvents picCopy As System.Windows.Forms.PictureBox
	Public WithEvents txtCopy As System.Windows.Forms.TextBox
	Public WithEvents txtDescription As System.Windows.Forms.TextBox
	Public WithEvents lblDesc As System.Windows.Forms.Label
	Public WithEvents txtDateShopped As System.Windows.Forms.TextBox
	Public WithEvents lblDateShopped As System.Windows.Forms.Label
	Public WithEvents lblNutrients As System.Windows.Forms.Label
	Friend WithEvents lstNutrients As System.Windows.Forms.ListView
	Friend WithEvents txtPrior As System.Windows.Forms.TextBox
	Friend WithEvents picPrior As System.Windows.Forms.PictureBox
	Public WithEvents picNutrients As System.Windows.Forms.PictureBox
	Public WithEvents txtNutrients As System.Windows.Forms.TextBox
	Public WithEvents picUpdate As System.Windows.Forms.PictureBox
	Public WithEvents txtUpdate As System.Windows.Forms.TextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH003))
		Me.txtMessage = New System.Windows.Forms.TextBox()
		Me.txtMenu = New System.Windows.Forms.TextBox()
		Me.picMenu = New System.Windows.Forms.PictureBox()
		Me.txtShoppingListID = New System.Windows.Forms.TextBox()
		Me.picCopy = New System.Windows.Forms.PictureBox()
		Me.txtCopy = New System.Windows.Forms.TextBox()
		Me.txtDescription = New System.Windows.Forms.TextBox()
		Me.lblDesc = New System.Windows.Forms.Label()
		Me.txtDateShopped = New System.Windows.Forms.TextBox()
		Me.lblDateShopped = New System.Windows.Forms.Label()
		Me.lblNutrients = New System.Windows.Forms.Label()
		Me.lstNutrients = New System.Windows.Forms.ListView()
		Me.txtPrior = New System.Windows.Forms.TextBox()
		Me.picPrior = New System.Windows.Forms.PictureBox()
		Me.picNutrients = New System.Windows.Forms.PictureBox()
		Me.txtNutrients = New System.Windows.Forms.TextBox()
		Me.picUpdate = New System.Windows.Forms.PictureBox()
		Me.txtUpdate = New System.Windows.Forms.TextBox()
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picCopy, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picNutrients, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'txtMessage
		'
		Me.txtMessage.BackColor = System.Drawing.Color.Gray
		Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMessage.Location = New System.Drawing.Point(12, 521)
		Me.txtMessage.MaxLength = 100
		Me.txtMessage.Name = "txtMessage"
		Me.txtMessage.ReadOnly = True
		Me.txtMessage.Size = New System.Drawing.Size(757, 29)
		Me.txtMessage.TabIndex = 619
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
		Me.picMenu.TabIndex = 618
		Me.picMenu.TabStop = False
		'
		'txtShoppingListID
		'
		Me.txtShoppingListID.AcceptsReturn = True
		Me.txtShoppingListID.BackColor = System.Drawing.Color.Gray
		Me.txtShoppingListID.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtShoppingListID.Font = New System.Drawing.Font("Palatino Linotype", 14.0!)
		Me.txtShoppingListID.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtShoppingListID.Location = New System.Drawing.Point(689, 12)
		Me.txtShoppingListID.MaxLength = 0
		Me.txtShoppingListID.Name = "txtShoppingListID"
		Me.txtShoppingListID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtShoppingListID.Size = New System.Drawing.Size(81, 33)
		Me.txtShoppingListID.TabIndex = 623
		Me.txtShoppingListID.Text = " "
		Me.txtShoppingListID.Visible = False
		'
		'picCopy
		'
		Me.picCopy.BackColor = System.Drawing.SystemColors.Control
		Me.picCopy.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picCopy.Cursor = System.Windows.Forms.Cursors.Default
		Me.picCopy.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picCopy.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picCopy.Image = CType(resources.GetObject("picCopy.Image"), System.Drawing.Image)
		Me.picCopy.Location = New System.Drawing.Point(209, 12)
		Me.picCopy.Name = "picCopy"
		Me.picCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picCopy.Size = New System.Drawing.Size(81, 81)
		Me.picCopy.TabIndex = 627
		Me.picCopy.TabStop = False
		'
		'txtCopy
		'
		Me.txtCopy.AcceptsReturn = True
		Me.txtCopy.BackColor = System.Drawing.Color.Gold
		Me.txtCopy.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCopy.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtCopy.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCopy.Location = New System.Drawing.Point(209, 95)
		Me.txtCopy.MaxLength = 0
		Me.txtCopy.Name = "txtCopy"
		Me.txtCopy.ReadOnly = True
		Me.txtCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCopy.Size = New System.Drawing.Size(81, 29)
		Me.txtCopy.TabIndex = 2
		Me.txtCopy.Text = "Copy"
		Me.txtCopy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtDescription
		'
		Me.txtDescription.AcceptsReturn = True
		Me.txtDescription.BackColor = System.Drawing.Color.Gold
		Me.txtDescription.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDescription.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.txtDescription.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDescription.Location = New System.Drawing.Point(157, 133)
		Me.txtDescription.MaxLength = 0
		Me.txtDescription.Name = "txtDescription"
		Me.txtDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDescription.Size = New System.Drawing.Size(612, 29)
		Me.txtDescription.TabIndex = 3
		Me.txtDescription.Text = " "
		'
		'lblDesc
		'
		Me.lblDesc.BackColor = System.Drawing.Color.Silver
		Me.lblDesc.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDesc.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lblDesc.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDesc.Location = New System.Drawing.Point(12, 133)
		Me.lblDesc.Name = "lblDesc"
		Me.lblDesc.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDesc.Size = New System.Drawing.Size(139, 29)
		Me.lblDesc.TabIndex = 708
		Me.lblDesc.Text = "Description:"
		Me.lblDesc.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'txtDateShopped
		'
		Me.txtDateShopped.AcceptsReturn = True
		Me.txtDateShopped.BackColor = System.Drawing.Color.Gold
		Me.txtDateShopped.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDateShopped.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.txtDateShopped.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDateShopped.Location = New System.Drawing.Point(157, 172)
		Me.txtDateShopped.MaxLength = 0
		Me.txtDateShopped.Name = "txtDateShopped"
		Me.txtDateShopped.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDateShopped.Size = New System.Drawing.Size(114, 29)
		Me.txtDateShopped.TabIndex = 4
		Me.txtDateShopped.Text = " "
		'
		'lblDateShopped
		'
		Me.lblDateShopped.BackColor = System.Drawing.Color.Silver
		Me.lblDateShopped.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDateShopped.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lblDateShopped.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDateShopped.Location = New System.Drawing.Point(12, 172)
		Me.lblDateShopped.Name = "lblDateShopped"
		Me.lblDateShopped.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDateShopped.Size = New System.Drawing.Size(138, 29)
		Me.lblDateShopped.TabIndex = 710
		Me.lblDateShopped.Text = "Date Shopped:"
		Me.lblDateShopped.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblNutrients
		'
		Me.lblNutrients.BackColor = System.Drawing.Color.Silver
		Me.lblNutrients.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblNutrients.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lblNutrients.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblNutrients.Location = New System.Drawing.Point(12, 209)
		Me.lblNutrients.Name = "lblNutrients"
		Me.lblNutrients.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblNutrients.Size = New System.Drawing.Size(138, 29)
		Me.lblNutrients.TabIndex = 711
		Me.lblNutrients.Text = "Nutrients:"
		Me.lblNutrients.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lstNutrients
		'
		Me.lstNutrients.BackColor = System.Drawing.Color.Gold
		Me.lstNutrients.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lstNutrients.GridLines = True
		Me.lstNutrients.HideSelection = False
		Me.lstNutrients.Location = New System.Drawing.Point(12, 244)
		Me.lstNutrients.Name = "lstNutrients"
		Me.lstNutrients.Size = New System.Drawing.Size(757, 271)
		Me.lstNutrients.TabIndex = 5
		Me.lstNutrients.UseCompatibleStateImageBehavior = False
		Me.lstNutrients.View = System.Windows.Forms.View.Details
		'
		'txtPrior
		'
		Me.txtPrior.BackColor = System.Drawing.Color.Gold
		Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtPrior.Location = New System.Drawing.Point(111, 95)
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
		Me.picPrior.Location = New System.Drawing.Point(111, 12)
		Me.picPrior.Name = "picPrior"
		Me.picPrior.Size = New System.Drawing.Size(80, 80)
		Me.picPrior.TabIndex = 713
		Me.picPrior.TabStop = False
		'
		'picNutrients
		'
		Me.picNutrients.BackColor = System.Drawing.SystemColors.Control
		Me.picNutrients.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picNutrients.Cursor = System.Windows.Forms.Cursors.Default
		Me.picNutrients.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picNutrients.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picNutrients.Image = CType(resources.GetObject("picNutrients.Image"), System.Drawing.Image)
		Me.picNutrients.Location = New System.Drawing.Point(309, 12)
		Me.picNutrients.Name = "picNutrients"
		Me.picNutrients.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picNutrients.Size = New System.Drawing.Size(81, 81)
		Me.picNutrients.TabIndex = 717
		Me.picNutrients.TabStop = False
		'
		'txtNutrients
		'
		Me.txtNutrients.AcceptsReturn = True
		Me.txtNutrients.BackColor = System.Drawing.Color.Gold
		Me.txtNutrients.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtNutrients.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtNutrients.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtNutrients.Location = New System.Drawing.Point(309, 95)
		Me.txtNutrients.MaxLength = 0
		Me.txtNutrients.Name = "txtNutrients"
		Me.txtNutrients.ReadOnly = True
		Me.txtNutrients.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtNutrients.Size = New System.Drawing.Size(81, 29)
		Me.txtNutrients.TabIndex = 6
		Me.txtNutrients.Text = "Nutrients"
		'
		'picUpdate
		'
		Me.picUpdate.BackColor = System.Drawing.SystemColors.Control
		Me.picUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Default
		Me.picUpdate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picUpdate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picUpdate.Image = CType(resources.GetObject("picUpdate.Image"), System.Drawing.Image)
		Me.picUpdate.Location = New System.Drawing.Point(411, 12)
		Me.picUpdate.Name = "picUpdate"
		Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picUpdate.Size = New System.Drawing.Size(81, 81)
		Me.picUpdate.TabIndex = 716
		Me.picUpdate.TabStop = False
		'
		'txtUpdate
		'
		Me.txtUpdate.AcceptsReturn = True
		Me.txtUpdate.BackColor = System.Drawing.Color.Gold
		Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUpdate.Location = New System.Drawing.Point(411, 95)
		Me.txtUpdate.MaxLength = 0
		Me.txtUpdate.Name = "txtUpdate"
		Me.txtUpdate.ReadOnly = True
		Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
		Me.txtUpdate.TabIndex = 7
		Me.txtUpdate.Text = "Update"
		Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'frmIMSH003
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.DarkSlateBlue
		Me.ClientSize = New System.Drawing.Size(784, 561)
		Me.Controls.Add(Me.picNutrients)
		Me.Controls.Add(Me.txtNutrients)
		Me.Controls.Add(Me.picUpdate)
		Me.Controls.Add(Me.txtUpdate)
		Me.Controls.Add(Me.txtPrior)
		Me.Controls.Add(Me.picPrior)
		Me.Controls.Add(Me.lstNutrients)
		Me.Controls.Add(Me.lblNutrients)
		Me.Controls.Add(Me.txtDateShopped)
		Me.Controls.Add(Me.lblDateShopped)
		Me.Controls.Add(Me.txtDescription)
		Me.Controls.Add(Me.lblDesc)
		Me.Controls.Add(Me.picCopy)
		Me.Controls.Add(Me.txtCopy)
		Me.Controls.Add(Me.txtShoppingListID)
		Me.Controls.Add(Me.txtMessage)
		Me.Controls.Add(Me.txtMenu)
		Me.Controls.Add(Me.picMenu)
		Me.Name = "frmIMSH003"
		Me.Text = "HERON Update a Shopping List"
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picCopy, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picNutrients, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
