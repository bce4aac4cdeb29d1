<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH05B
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
	Public WithEvents lblDescription As System.Windows.Forms.Label
	Friend WithEvents txtChecklistDesc As System.Windows.Forms.TextBox
	Friend WithEvents txtPrior As System.Windows.Forms.TextBox
	Friend WithEvents picPrior As System.Windows.Forms.PictureBox
	Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	Friend WithEvents txtMenu As System.Windows.Forms.TextBox
	Friend WithEvents picMenu As System.Windows.Forms.PictureBox
	Public WithEvents picDelete As System.Windows.Forms.PictureBox
	Public WithEvents txtDelete As System.Windows.Forms.TextBox
	Public WithEvents txtChecklistID As System.Windows.Forms.TextBox
	Friend WithEvents lstItems As System.Windows.Forms.ListView
	Public WithEvents lblItems As System.Windows.Forms.Label
	Public WithEvents lblLanguage As System.Windows.Forms.Label
	Friend WithEvents txtLanguage As System.Windows.Forms.TextBox
	Public WithEvents lblMartialArt As System.Windows.Forms.Label
	Friend WithEvents txtMartialArt As System.Windows.Forms.TextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH05B))
		Me.lblDescription = New System.Windows.Forms.Label()
		Me.txtChecklistDesc = New System.Windows.Forms.TextBox()
		Me.txtPrior = New System.Windows.Forms.TextBox()
		Me.picPrior = New System.Windows.Forms.PictureBox()
		Me.txtMessage = New System.Windows.Forms.TextBox()
		Me.txtMenu = New System.Windows.Forms.TextBox()
		Me.picMenu = New System.Windows.Forms.PictureBox()
		Me.picDelete = New System.Windows.Forms.PictureBox()
		Me.txtDelete = New System.Windows.Forms.TextBox()
		Me.txtChecklistID = New System.Windows.Forms.TextBox()
		Me.lstItems = New System.Windows.Forms.ListView()
		Me.lblItems = New System.Windows.Forms.Label()
		Me.lblLanguage = New System.Windows.Forms.Label()
		Me.txtLanguage = New System.Windows.Forms.TextBox()
		Me.lblMartialArt = New System.Windows.Forms.Label()
		Me.txtMartialArt = New System.Windows.Forms.TextBox()
		CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picDelete, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'lblDescription
		'
		Me.lblDescription.BackColor = System.Drawing.Color.White
		Me.lblDescription.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDescription.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lblDescription.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDescription.Location = New System.Drawing.Point(12, 130)
		Me.lblDescription.Name = "lblDescription"
		Me.lblDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDescription.Size = New System.Drawing.Size(101, 29)
		Me.lblDescription.TabIndex = 783
		Me.lblDescription.Text = "Description:"
		Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtChecklistDesc
		'
		Me.txtChecklistDesc.BackColor = System.Drawing.Color.White
		Me.txtChecklistDesc.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtChecklistDesc.Location = New System.Drawing.Point(119, 129)
		Me.txtChecklistDesc.MaxLength = 100
		Me.txtChecklistDesc.Name = "txtChecklistDesc"
		Me.txtChecklistDesc.Size = New System.Drawing.Size(653, 29)
		Me.txtChecklistDesc.TabIndex = 782
		'
		'txtPrior
		'
		Me.txtPrior.BackColor = System.Drawing.Color.Gold
		Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtPrior.Location = New System.Drawing.Point(119, 88)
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
		Me.picPrior.Location = New System.Drawing.Point(119, 6)
		Me.picPrior.Name = "picPrior"
		Me.picPrior.Size = New System.Drawing.Size(81, 81)
		Me.picPrior.TabIndex = 781
		Me.picPrior.TabStop = False
		'
		'txtMessage
		'
		Me.txtMessage.BackColor = System.Drawing.Color.Gray
		Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMessage.Location = New System.Drawing.Point(12, 527)
		Me.txtMessage.MaxLength = 100
		Me.txtMessage.Name = "txtMessage"
		Me.txtMessage.ReadOnly = True
		Me.txtMessage.Size = New System.Drawing.Size(760, 29)
		Me.txtMessage.TabIndex = 779
		'
		'txtMenu
		'
		Me.txtMenu.BackColor = System.Drawing.Color.Gold
		Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtMenu.Location = New System.Drawing.Point(12, 89)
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
		Me.picMenu.Location = New System.Drawing.Point(12, 7)
		Me.picMenu.Name = "picMenu"
		Me.picMenu.Size = New System.Drawing.Size(80, 80)
		Me.picMenu.TabIndex = 778
		Me.picMenu.TabStop = False
		'
		'picDelete
		'
		Me.picDelete.BackColor = System.Drawing.SystemColors.Control
		Me.picDelete.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picDelete.Cursor = System.Windows.Forms.Cursors.Default
		Me.picDelete.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picDelete.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picDelete.Image = CType(resources.GetObject("picDelete.Image"), System.Drawing.Image)
		Me.picDelete.Location = New System.Drawing.Point(229, 6)
		Me.picDelete.Name = "picDelete"
		Me.picDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picDelete.Size = New System.Drawing.Size(81, 81)
		Me.picDelete.TabIndex = 785
		Me.picDelete.TabStop = False
		'
		'txtDelete
		'
		Me.txtDelete.AcceptsReturn = True
		Me.txtDelete.BackColor = System.Drawing.Color.Gold
		Me.txtDelete.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDelete.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtDelete.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDelete.Location = New System.Drawing.Point(229, 90)
		Me.txtDelete.MaxLength = 0
		Me.txtDelete.Name = "txtDelete"
		Me.txtDelete.ReadOnly = True
		Me.txtDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDelete.Size = New System.Drawing.Size(81, 29)
		Me.txtDelete.TabIndex = 2
		Me.txtDelete.Text = "Delete"
		Me.txtDelete.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtChecklistID
		'
		Me.txtChecklistID.BackColor = System.Drawing.Color.Gray
		Me.txtChecklistID.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtChecklistID.Enabled = False
		Me.txtChecklistID.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.txtChecklistID.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtChecklistID.Location = New System.Drawing.Point(327, 7)
		Me.txtChecklistID.MaxLength = 0
		Me.txtChecklistID.Name = "txtChecklistID"
		Me.txtChecklistID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtChecklistID.Size = New System.Drawing.Size(155, 29)
		Me.txtChecklistID.TabIndex = 786
		Me.txtChecklistID.Text = " "
		Me.txtChecklistID.Visible = False
		'
		'lstItems
		'
		Me.lstItems.BackColor = System.Drawing.Color.White
		Me.lstItems.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lstItems.GridLines = True
		Me.lstItems.HideSelection = False
		Me.lstItems.Location = New System.Drawing.Point(119, 199)
		Me.lstItems.Name = "lstItems"
		Me.lstItems.Size = New System.Drawing.Size(653, 322)
		Me.lstItems.TabIndex = 814
		Me.lstItems.UseCompatibleStateImageBehavior = False
		Me.lstItems.View = System.Windows.Forms.View.Details
		'
		'lblItems
		'
		Me.lblItems.BackColor = System.Drawing.Color.White
		Me.lblItems.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblItems.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lblItems.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblItems.Location = New System.Drawing.Point(12, 199)
		Me.lblItems.Name = "lblItems"
		Me.lblItems.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblItems.Size = New System.Drawing.Size(101, 29)
		Me.lblItems.TabIndex = 813
		Me.lblItems.Text = "Items:"
		Me.lblItems.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblLanguage
		'
		Me.lblLanguage.BackColor = System.Drawing.Color.White
		Me.lblLanguage.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblLanguage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lblLanguage.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblLanguage.Location = New System.Drawing.Point(337, 164)
		Me.lblLanguage.Name = "lblLanguage"
		Me.lblLanguage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblLanguage.Size = New System.Drawing.Size(101, 29)
		Me.lblLanguage.TabIndex = 812
		Me.lblLanguage.Text = "Language:"
		Me.lblLanguage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtLanguage
		'
		Me.txtLanguage.BackColor = System.Drawing.Color.White
		Me.txtLanguage.Enabled = False
		Me.txtLanguage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtLanguage.Location = New System.Drawing.Point(444, 164)
		Me.txtLanguage.MaxLength = 100
		Me.txtLanguage.Name = "txtLanguage"
		Me.txtLanguage.Size = New System.Drawing.Size(328, 29)
		Me.txtLanguage.TabIndex = 811
		'
		'lblMartialArt
		'
		Me.lblMartialArt.BackColor = System.Drawing.Color.White
		Me.lblMartialArt.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMartialArt.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lblMartialArt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMartialArt.Location = New System.Drawing.Point(12, 164)
		Me.lblMartialArt.Name = "lblMartialArt"
		Me.lblMartialArt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMartialArt.Size = New System.Drawing.Size(101, 29)
		Me.lblMartialArt.TabIndex = 810
		Me.lblMartialArt.Text = "Martial Art:"
		Me.lblMartialArt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtMartialArt
		'
		Me.txtMartialArt.BackColor = System.Drawing.Color.White
		Me.txtMartialArt.Enabled = False
		Me.txtMartialArt.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMartialArt.Location = New System.Drawing.Point(119, 164)
		Me.txtMartialArt.MaxLength = 100
		Me.txtMartialArt.Name = "txtMartialArt"
		Me.txtMartialArt.Size = New System.Drawing.Size(212, 29)
		Me.txtMartialArt.TabIndex = 809
		'
		'frmIMSH05B
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(784, 562)
		Me.Controls.Add(Me.lstItems)
		Me.Controls.Add(Me.lblItems)
		Me.Controls.Add(Me.lblLanguage)
		Me.Controls.Add(Me.txtLanguage)
		Me.Controls.Add(Me.lblMartialArt)
		Me.Controls.Add(Me.txtMartialArt)
		Me.Controls.Add(Me.txtChecklistID)
		Me.Controls.Add(Me.picDelete)
		Me.Controls.Add(Me.txtDelete)
		Me.Controls.Add(Me.lblDescription)
		Me.Controls.Add(Me.txtChecklistDesc)
		Me.Controls.Add(Me.txtPrior)
		Me.Controls.Add(Me.picPrior)
		Me.Controls.Add(Me.txtMessage)
		Me.Controls.Add(Me.txtMenu)
		Me.Controls.Add(Me.picMenu)
		Me.Name = "frmIMSH05B"
		Me.Text = "HERON - Delete a student checklist"
		CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picDelete, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
