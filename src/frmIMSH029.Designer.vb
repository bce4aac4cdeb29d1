<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH029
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
	Public WithEvents txtType As System.Windows.Forms.TextBox
	Public WithEvents picAdd As System.Windows.Forms.PictureBox
	Public WithEvents txtAdd As System.Windows.Forms.TextBox
	Public WithEvents picUpdate As System.Windows.Forms.PictureBox
	Public WithEvents txtUpdate As System.Windows.Forms.TextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH029))
		Me.txtMessage = New System.Windows.Forms.TextBox()
		Me.txtMenu = New System.Windows.Forms.TextBox()
		Me.picMenu = New System.Windows.Forms.PictureBox()
		Me.txtType = New System.Windows.Forms.TextBox()
		Me.picAdd = New System.Windows.Forms.PictureBox()
		Me.txtAdd = New System.Windows.Forms.TextBox()
		Me.picUpdate = New System.Windows.Forms.PictureBox()
		Me.txtUpdate = New System.Windows.Forms.TextBox()
		Me.grpLanguage = New System.Windows.Forms.GroupBox()
		Me.btnSpanish = New System.Windows.Forms.RadioButton()
		Me.btnEnglish = New System.Windows.Forms.RadioButton()
		Me.txtValue = New System.Windows.Forms.TextBox()
		Me.lblValue = New System.Windows.Forms.Label()
		Me.lstCodes = New System.Windows.Forms.ListView()
		Me.txtDescription = New System.Windows.Forms.TextBox()
		Me.lblDesc = New System.Windows.Forms.Label()
		Me.lstTypes = New System.Windows.Forms.ListBox()
		Me.lblTypes = New System.Windows.Forms.Label()
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picAdd, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grpLanguage.SuspendLayout()
		Me.SuspendLayout()
		Me.txtMessage.BackColor = System.Drawing.Color.Gray
		Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMessage.Location = New System.Drawing.Point(12, 520)
		Me.txtMessage.MaxLength = 100
		Me.txtMessage.Name = "txtMessage"
		Me.txtMessage.ReadOnly = True
		Me.txtMessage.Size = New System.Drawing.Size(760, 29)
		Me.txtMessage.TabIndex = 695
		Me.txtMenu.BackColor = System.Drawing.Color.Gold
		Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtMenu.Location = New System.Drawing.Point(12, 94)
		Me.txtMenu.Name = "txtMenu"
		Me.txtMenu.ReadOnly = True
		Me.txtMenu.Size = New System.Drawing.Size(80, 29)
		Me.txtMenu.TabIndex = 0
		Me.txtMenu.Text = "Menu"
		Me.txtMenu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.picMenu.Image = CType(resources.GetObject("picMenu.Image"), System.Drawing.Image)
		Me.picMenu.Location = New System.Drawing.Point(12, 11)
		Me.picMenu.Name = "picMenu"
		Me.picMenu.Size = New System.Drawing.Size(80, 80)
		Me.picMenu.TabIndex = 694
		Me.picMenu.TabStop = False
		Me.txtType.AcceptsReturn = True
		Me.txtType.BackColor = System.Drawing.Color.Gold
		Me.txtType.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtType.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.txtType.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtType.Location = New System.Drawing.Point(102, 138)
		Me.txtType.MaxLength = 2
		Me.txtType.Name = "txtType"
		Me.txtType.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtType.Size = New System.Drawing.Size(47, 29)
		Me.txtType.TabIndex = 2
		Me.txtType.Text = " "
		Me.picAdd.BackColor = System.Drawing.SystemColors.Control
		Me.picAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picAdd.Cursor = System.Windows.Forms.Cursors.Default
		Me.picAdd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picAdd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picAdd.Image = CType(resources.GetObject("picAdd.Image"), System.Drawing.Image)
		Me.picAdd.Location = New System.Drawing.Point(102, 13)
		Me.picAdd.Name = "picAdd"
		Me.picAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picAdd.Size = New System.Drawing.Size(81, 81)
		Me.picAdd.TabIndex = 707
		Me.picAdd.TabStop = False
		Me.txtAdd.AcceptsReturn = True
		Me.txtAdd.BackColor = System.Drawing.Color.Gold
		Me.txtAdd.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAdd.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtAdd.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAdd.Location = New System.Drawing.Point(102, 96)
		Me.txtAdd.MaxLength = 0
		Me.txtAdd.Name = "txtAdd"
		Me.txtAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAdd.Size = New System.Drawing.Size(81, 29)
		Me.txtAdd.TabIndex = 7
		Me.txtAdd.Text = "Add"
		Me.txtAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.picUpdate.BackColor = System.Drawing.SystemColors.Control
		Me.picUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Default
		Me.picUpdate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picUpdate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picUpdate.Image = CType(resources.GetObject("picUpdate.Image"), System.Drawing.Image)
		Me.picUpdate.Location = New System.Drawing.Point(189, 12)
		Me.picUpdate.Name = "picUpdate"
		Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picUpdate.Size = New System.Drawing.Size(81, 81)
		Me.picUpdate.TabIndex = 706
		Me.picUpdate.TabStop = False
		Me.txtUpdate.AcceptsReturn = True
		Me.txtUpdate.BackColor = System.Drawing.Color.Gold
		Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUpdate.Location = New System.Drawing.Point(189, 96)
		Me.txtUpdate.MaxLength = 0
		Me.txtUpdate.Name = "txtUpdate"
		Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
		Me.txtUpdate.TabIndex = 8
		Me.txtUpdate.Text = "Update"
		Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.grpLanguage.BackColor = System.Drawing.Color.Gold
		Me.grpLanguage.Controls.Add(Me.btnSpanish)
		Me.grpLanguage.Controls.Add(Me.btnEnglish)
		Me.grpLanguage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.grpLanguage.Location = New System.Drawing.Point(582, 8)
		Me.grpLanguage.Name = "grpLanguage"
		Me.grpLanguage.Size = New System.Drawing.Size(190, 121)
		Me.grpLanguage.TabIndex = 1
		Me.grpLanguage.TabStop = False
		Me.grpLanguage.Text = "Language"
		Me.grpLanguage.Visible = False
		Me.btnSpanish.AutoSize = True
		Me.btnSpanish.BackColor = System.Drawing.Color.Gold
		Me.btnSpanish.Location = New System.Drawing.Point(21, 60)
		Me.btnSpanish.Name = "btnSpanish"
		Me.btnSpanish.Size = New System.Drawing.Size(87, 26)
		Me.btnSpanish.TabIndex = 1
		Me.btnSpanish.Text = "Español"
		Me.btnSpanish.UseVisualStyleBackColor = False
		Me.btnSpanish.Visible = False
		Me.btnEnglish.AutoSize = True
		Me.btnEnglish.BackColor = System.Drawing.Color.Gold
		Me.btnEnglish.Checked = True
		Me.btnEnglish.Location = New System.Drawing.Point(24, 28)
		Me.btnEnglish.Name = "btnEnglish"
		Me.btnEnglish.Size = New System.Drawing.Size(84, 26)
		Me.btnEnglish.TabIndex = 0
		Me.btnEnglish.TabStop = True
		Me.btnEnglish.Text = "English"
		Me.btnEnglish.UseVisualStyleBackColor = False
		Me.btnEnglish.Visible = False
		Me.txtValue.AcceptsReturn = True
		Me.txtValue.BackColor = System.Drawing.Color.Gold
		Me.txtValue.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtValue.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.txtValue.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtValue.Location = New System.Drawing.Point(498, 137)
		Me.txtValue.MaxLength = 2
		Me.txtValue.Name = "txtValue"
		Me.txtValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtValue.Size = New System.Drawing.Size(47, 29)
		Me.txtValue.TabIndex = 4
		Me.txtValue.Text = " "
		Me.lblValue.BackColor = System.Drawing.Color.Silver
		Me.lblValue.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblValue.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lblValue.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValue.Location = New System.Drawing.Point(413, 137)
		Me.lblValue.Name = "lblValue"
		Me.lblValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblValue.Size = New System.Drawing.Size(79, 29)
		Me.lblValue.TabIndex = 705
		Me.lblValue.Text = "Values:"
		Me.lblValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.lstCodes.BackColor = System.Drawing.Color.Gold
		Me.lstCodes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lstCodes.FullRowSelect = True
		Me.lstCodes.HideSelection = False
		Me.lstCodes.Location = New System.Drawing.Point(409, 181)
		Me.lstCodes.MultiSelect = False
		Me.lstCodes.Name = "lstCodes"
		Me.lstCodes.Size = New System.Drawing.Size(363, 290)
		Me.lstCodes.TabIndex = 5
		Me.lstCodes.UseCompatibleStateImageBehavior = False
		Me.lstCodes.View = System.Windows.Forms.View.Details
		Me.txtDescription.AcceptsReturn = True
		Me.txtDescription.BackColor = System.Drawing.Color.Gold
		Me.txtDescription.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDescription.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.txtDescription.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDescription.Location = New System.Drawing.Point(143, 477)
		Me.txtDescription.MaxLength = 0
		Me.txtDescription.Name = "txtDescription"
		Me.txtDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDescription.Size = New System.Drawing.Size(629, 29)
		Me.txtDescription.TabIndex = 6
		Me.txtDescription.Text = " "
		Me.lblDesc.BackColor = System.Drawing.Color.Silver
		Me.lblDesc.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDesc.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lblDesc.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDesc.Location = New System.Drawing.Point(12, 477)
		Me.lblDesc.Name = "lblDesc"
		Me.lblDesc.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDesc.Size = New System.Drawing.Size(119, 29)
		Me.lblDesc.TabIndex = 704
		Me.lblDesc.Text = "Description:"
		Me.lblDesc.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lstTypes.BackColor = System.Drawing.Color.Gold
		Me.lstTypes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lstTypes.FormattingEnabled = True
		Me.lstTypes.ItemHeight = 22
		Me.lstTypes.Location = New System.Drawing.Point(12, 181)
		Me.lstTypes.Name = "lstTypes"
		Me.lstTypes.Size = New System.Drawing.Size(386, 290)
		Me.lstTypes.TabIndex = 3
		Me.lblTypes.BackColor = System.Drawing.Color.Silver
		Me.lblTypes.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTypes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lblTypes.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTypes.Location = New System.Drawing.Point(12, 139)
		Me.lblTypes.Name = "lblTypes"
		Me.lblTypes.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTypes.Size = New System.Drawing.Size(81, 29)
		Me.lblTypes.TabIndex = 708
		Me.lblTypes.Text = "Types:"
		Me.lblTypes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.DarkSlateBlue
		Me.ClientSize = New System.Drawing.Size(784, 561)
		Me.Controls.Add(Me.lblTypes)
		Me.Controls.Add(Me.txtType)
		Me.Controls.Add(Me.picAdd)
		Me.Controls.Add(Me.txtAdd)
		Me.Controls.Add(Me.picUpdate)
		Me.Controls.Add(Me.txtUpdate)
		Me.Controls.Add(Me.grpLanguage)
		Me.Controls.Add(Me.txtValue)
		Me.Controls.Add(Me.lblValue)
		Me.Controls.Add(Me.lstCodes)
		Me.Controls.Add(Me.txtDescription)
		Me.Controls.Add(Me.lblDesc)
		Me.Controls.Add(Me.lstTypes)
		Me.Controls.Add(Me.txtMessage)
		Me.Controls.Add(Me.txtMenu)
		Me.Controls.Add(Me.picMenu)
		Me.Name = "frmIMSH029"
		Me.Text = "HERON - Add and Update Common Codes"
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picAdd, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpLanguage.ResumeLayout(False)
		Me.grpLanguage.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents grpLanguage As System.Windows.Forms.GroupBox
	Friend WithEvents btnSpanish As System.Windows.Forms.RadioButton
	Friend WithEvents btnEnglish As System.Windows.Forms.RadioButton
	Public WithEvents txtValue As System.Windows.Forms.TextBox
	Public WithEvents lblValue As System.Windows.Forms.Label
	Friend WithEvents lstCodes As System.Windows.Forms.ListView
	Public WithEvents txtDescription As System.Windows.Forms.TextBox
	Public WithEvents lblDesc As System.Windows.Forms.Label
	Friend WithEvents lstTypes As System.Windows.Forms.ListBox
	Public WithEvents lblTypes As System.Windows.Forms.Label
#End Region 
End Class
