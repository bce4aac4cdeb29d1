<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH005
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
	Public WithEvents txtUpdateGroup As System.Windows.Forms.TextBox
	Friend WithEvents txtMenu As System.Windows.Forms.TextBox
	Friend WithEvents picMenu As System.Windows.Forms.PictureBox
	Friend WithEvents lstGroupItems As System.Windows.Forms.ListBox
	Friend WithEvents lstGroups As System.Windows.Forms.ListBox
	Public WithEvents lblNutrients As System.Windows.Forms.Label
	Public WithEvents lblGroups As System.Windows.Forms.Label
	Public WithEvents lblGroupDescription As System.Windows.Forms.Label
	Public WithEvents lblGroupCode As System.Windows.Forms.Label
	Friend WithEvents txtGroupCode As System.Windows.Forms.TextBox
	Friend WithEvents txtGroupDescription As System.Windows.Forms.TextBox
	Public WithEvents txtAddGroup As System.Windows.Forms.TextBox
	Public WithEvents txtDeleteGroup As System.Windows.Forms.TextBox
	Public WithEvents lblNutrientCode As System.Windows.Forms.Label
	Public WithEvents lblNutrientDescription As System.Windows.Forms.Label
	Friend WithEvents txtNutrientCode As System.Windows.Forms.TextBox
	Friend WithEvents txtNutrientDescription As System.Windows.Forms.TextBox
	Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	Public WithEvents txtDeleteNutrient As System.Windows.Forms.TextBox
	Public WithEvents txtAddNutrient As System.Windows.Forms.TextBox
	Public WithEvents txtUpdateNutrient As System.Windows.Forms.TextBox
	Friend WithEvents txtGlycemicIndex As System.Windows.Forms.TextBox
	Public WithEvents lblGlycemicIndex As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH005))
        Me.txtUpdateGroup = New System.Windows.Forms.TextBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.lstGroupItems = New System.Windows.Forms.ListBox()
        Me.lstGroups = New System.Windows.Forms.ListBox()
        Me.lblNutrients = New System.Windows.Forms.Label()
        Me.lblGroups = New System.Windows.Forms.Label()
        Me.lblGroupDescription = New System.Windows.Forms.Label()
        Me.lblGroupCode = New System.Windows.Forms.Label()
        Me.txtGroupCode = New System.Windows.Forms.TextBox()
        Me.txtGroupDescription = New System.Windows.Forms.TextBox()
        Me.txtAddGroup = New System.Windows.Forms.TextBox()
        Me.txtDeleteGroup = New System.Windows.Forms.TextBox()
        Me.lblNutrientCode = New System.Windows.Forms.Label()
        Me.lblNutrientDescription = New System.Windows.Forms.Label()
        Me.txtNutrientCode = New System.Windows.Forms.TextBox()
        Me.txtNutrientDescription = New System.Windows.Forms.TextBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtDeleteNutrient = New System.Windows.Forms.TextBox()
        Me.txtAddNutrient = New System.Windows.Forms.TextBox()
        Me.txtUpdateNutrient = New System.Windows.Forms.TextBox()
        Me.txtGlycemicIndex = New System.Windows.Forms.TextBox()
        Me.lblGlycemicIndex = New System.Windows.Forms.Label()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtUpdateGroup
        '
        Me.txtUpdateGroup.AcceptsReturn = True
        Me.txtUpdateGroup.BackColor = System.Drawing.Color.Gold
        Me.txtUpdateGroup.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUpdateGroup.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtUpdateGroup.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUpdateGroup.Location = New System.Drawing.Point(138, 200)
        Me.txtUpdateGroup.MaxLength = 0
        Me.txtUpdateGroup.Name = "txtUpdateGroup"
        Me.txtUpdateGroup.ReadOnly = True
        Me.txtUpdateGroup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUpdateGroup.Size = New System.Drawing.Size(151, 29)
        Me.txtUpdateGroup.TabIndex = 6
        Me.txtUpdateGroup.Text = "Update a Group"
        Me.txtUpdateGroup.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(12, 92)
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
        Me.picMenu.Location = New System.Drawing.Point(12, 10)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 754
        Me.picMenu.TabStop = False
        '
        'lstGroupItems
        '
        Me.lstGroupItems.BackColor = System.Drawing.Color.Gold
        Me.lstGroupItems.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstGroupItems.FormattingEnabled = True
        Me.lstGroupItems.ItemHeight = 22
        Me.lstGroupItems.Location = New System.Drawing.Point(295, 359)
        Me.lstGroupItems.Name = "lstGroupItems"
        Me.lstGroupItems.Size = New System.Drawing.Size(477, 158)
        Me.lstGroupItems.TabIndex = 10
        '
        'lstGroups
        '
        Me.lstGroups.BackColor = System.Drawing.Color.Gold
        Me.lstGroups.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstGroups.FormattingEnabled = True
        Me.lstGroups.ItemHeight = 22
        Me.lstGroups.Location = New System.Drawing.Point(295, 125)
        Me.lstGroups.Name = "lstGroups"
        Me.lstGroups.Size = New System.Drawing.Size(477, 92)
        Me.lstGroups.TabIndex = 3
        '
        'lblNutrients
        '
        Me.lblNutrients.BackColor = System.Drawing.Color.Silver
        Me.lblNutrients.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNutrients.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNutrients.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNutrients.Location = New System.Drawing.Point(92, 250)
        Me.lblNutrients.Name = "lblNutrients"
        Me.lblNutrients.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNutrients.Size = New System.Drawing.Size(197, 29)
        Me.lblNutrients.TabIndex = 753
        Me.lblNutrients.Text = "NUTRIENTS"
        '
        'lblGroups
        '
        Me.lblGroups.BackColor = System.Drawing.Color.Silver
        Me.lblGroups.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGroups.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblGroups.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGroups.Location = New System.Drawing.Point(110, 11)
        Me.lblGroups.Name = "lblGroups"
        Me.lblGroups.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGroups.Size = New System.Drawing.Size(179, 29)
        Me.lblGroups.TabIndex = 752
        Me.lblGroups.Text = "GROUPS"
        '
        'lblGroupDescription
        '
        Me.lblGroupDescription.BackColor = System.Drawing.Color.Silver
        Me.lblGroupDescription.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGroupDescription.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblGroupDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGroupDescription.Location = New System.Drawing.Point(110, 86)
        Me.lblGroupDescription.Name = "lblGroupDescription"
        Me.lblGroupDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGroupDescription.Size = New System.Drawing.Size(179, 33)
        Me.lblGroupDescription.TabIndex = 757
        Me.lblGroupDescription.Text = "Group Description:"
        Me.lblGroupDescription.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGroupCode
        '
        Me.lblGroupCode.BackColor = System.Drawing.Color.Silver
        Me.lblGroupCode.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGroupCode.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblGroupCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGroupCode.Location = New System.Drawing.Point(110, 48)
        Me.lblGroupCode.Name = "lblGroupCode"
        Me.lblGroupCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGroupCode.Size = New System.Drawing.Size(179, 33)
        Me.lblGroupCode.TabIndex = 758
        Me.lblGroupCode.Text = "Group Code:"
        Me.lblGroupCode.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtGroupCode
        '
        Me.txtGroupCode.BackColor = System.Drawing.Color.Gold
        Me.txtGroupCode.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtGroupCode.Location = New System.Drawing.Point(295, 48)
        Me.txtGroupCode.MaxLength = 2
        Me.txtGroupCode.Name = "txtGroupCode"
        Me.txtGroupCode.Size = New System.Drawing.Size(46, 29)
        Me.txtGroupCode.TabIndex = 1
        '
        'txtGroupDescription
        '
        Me.txtGroupDescription.BackColor = System.Drawing.Color.Gold
        Me.txtGroupDescription.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtGroupDescription.Location = New System.Drawing.Point(295, 86)
        Me.txtGroupDescription.MaxLength = 60
        Me.txtGroupDescription.Name = "txtGroupDescription"
        Me.txtGroupDescription.Size = New System.Drawing.Size(477, 29)
        Me.txtGroupDescription.TabIndex = 2
        '
        'txtAddGroup
        '
        Me.txtAddGroup.AcceptsReturn = True
        Me.txtAddGroup.BackColor = System.Drawing.Color.Gold
        Me.txtAddGroup.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddGroup.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtAddGroup.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAddGroup.Location = New System.Drawing.Point(138, 125)
        Me.txtAddGroup.MaxLength = 0
        Me.txtAddGroup.Name = "txtAddGroup"
        Me.txtAddGroup.ReadOnly = True
        Me.txtAddGroup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAddGroup.Size = New System.Drawing.Size(151, 29)
        Me.txtAddGroup.TabIndex = 4
        Me.txtAddGroup.Text = "Add a Group"
        Me.txtAddGroup.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDeleteGroup
        '
        Me.txtDeleteGroup.AcceptsReturn = True
        Me.txtDeleteGroup.BackColor = System.Drawing.Color.Gold
        Me.txtDeleteGroup.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDeleteGroup.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtDeleteGroup.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDeleteGroup.Location = New System.Drawing.Point(138, 164)
        Me.txtDeleteGroup.MaxLength = 0
        Me.txtDeleteGroup.Name = "txtDeleteGroup"
        Me.txtDeleteGroup.ReadOnly = True
        Me.txtDeleteGroup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDeleteGroup.Size = New System.Drawing.Size(151, 29)
        Me.txtDeleteGroup.TabIndex = 5
        Me.txtDeleteGroup.Text = "Delete a Group"
        Me.txtDeleteGroup.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNutrientCode
        '
        Me.lblNutrientCode.BackColor = System.Drawing.Color.Silver
        Me.lblNutrientCode.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNutrientCode.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblNutrientCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNutrientCode.Location = New System.Drawing.Point(92, 284)
        Me.lblNutrientCode.Name = "lblNutrientCode"
        Me.lblNutrientCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNutrientCode.Size = New System.Drawing.Size(197, 33)
        Me.lblNutrientCode.TabIndex = 763
        Me.lblNutrientCode.Text = "Nutrient Code:"
        Me.lblNutrientCode.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNutrientDescription
        '
        Me.lblNutrientDescription.BackColor = System.Drawing.Color.Silver
        Me.lblNutrientDescription.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNutrientDescription.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblNutrientDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNutrientDescription.Location = New System.Drawing.Point(92, 320)
        Me.lblNutrientDescription.Name = "lblNutrientDescription"
        Me.lblNutrientDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNutrientDescription.Size = New System.Drawing.Size(197, 33)
        Me.lblNutrientDescription.TabIndex = 764
        Me.lblNutrientDescription.Text = "Nutrient Description:"
        Me.lblNutrientDescription.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtNutrientCode
        '
        Me.txtNutrientCode.BackColor = System.Drawing.Color.Gold
        Me.txtNutrientCode.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtNutrientCode.Location = New System.Drawing.Point(295, 284)
        Me.txtNutrientCode.MaxLength = 2
        Me.txtNutrientCode.Name = "txtNutrientCode"
        Me.txtNutrientCode.Size = New System.Drawing.Size(46, 29)
        Me.txtNutrientCode.TabIndex = 7
        '
        'txtNutrientDescription
        '
        Me.txtNutrientDescription.BackColor = System.Drawing.Color.Gold
        Me.txtNutrientDescription.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtNutrientDescription.Location = New System.Drawing.Point(295, 320)
        Me.txtNutrientDescription.MaxLength = 60
        Me.txtNutrientDescription.Name = "txtNutrientDescription"
        Me.txtNutrientDescription.Size = New System.Drawing.Size(477, 29)
        Me.txtNutrientDescription.TabIndex = 9
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(12, 530)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(760, 29)
        Me.txtMessage.TabIndex = 767
        '
        'txtDeleteNutrient
        '
        Me.txtDeleteNutrient.AcceptsReturn = True
        Me.txtDeleteNutrient.BackColor = System.Drawing.Color.Gold
        Me.txtDeleteNutrient.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDeleteNutrient.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtDeleteNutrient.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDeleteNutrient.Location = New System.Drawing.Point(115, 398)
        Me.txtDeleteNutrient.MaxLength = 0
        Me.txtDeleteNutrient.Name = "txtDeleteNutrient"
        Me.txtDeleteNutrient.ReadOnly = True
        Me.txtDeleteNutrient.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDeleteNutrient.Size = New System.Drawing.Size(174, 29)
        Me.txtDeleteNutrient.TabIndex = 12
        Me.txtDeleteNutrient.Text = "Delete a Nutrient"
        Me.txtDeleteNutrient.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAddNutrient
        '
        Me.txtAddNutrient.AcceptsReturn = True
        Me.txtAddNutrient.BackColor = System.Drawing.Color.Gold
        Me.txtAddNutrient.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddNutrient.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtAddNutrient.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAddNutrient.Location = New System.Drawing.Point(115, 359)
        Me.txtAddNutrient.MaxLength = 0
        Me.txtAddNutrient.Name = "txtAddNutrient"
        Me.txtAddNutrient.ReadOnly = True
        Me.txtAddNutrient.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAddNutrient.Size = New System.Drawing.Size(174, 29)
        Me.txtAddNutrient.TabIndex = 11
        Me.txtAddNutrient.Text = "Add a Nutrient"
        Me.txtAddNutrient.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUpdateNutrient
        '
        Me.txtUpdateNutrient.AcceptsReturn = True
        Me.txtUpdateNutrient.BackColor = System.Drawing.Color.Gold
        Me.txtUpdateNutrient.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUpdateNutrient.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtUpdateNutrient.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUpdateNutrient.Location = New System.Drawing.Point(115, 437)
        Me.txtUpdateNutrient.MaxLength = 0
        Me.txtUpdateNutrient.Name = "txtUpdateNutrient"
        Me.txtUpdateNutrient.ReadOnly = True
        Me.txtUpdateNutrient.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUpdateNutrient.Size = New System.Drawing.Size(174, 29)
        Me.txtUpdateNutrient.TabIndex = 13
        Me.txtUpdateNutrient.Text = "Update a Nutrient"
        Me.txtUpdateNutrient.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGlycemicIndex
        '
        Me.txtGlycemicIndex.BackColor = System.Drawing.Color.Gold
        Me.txtGlycemicIndex.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtGlycemicIndex.Location = New System.Drawing.Point(550, 284)
        Me.txtGlycemicIndex.MaxLength = 3
        Me.txtGlycemicIndex.Name = "txtGlycemicIndex"
        Me.txtGlycemicIndex.Size = New System.Drawing.Size(46, 29)
        Me.txtGlycemicIndex.TabIndex = 8
        '
        'lblGlycemicIndex
        '
        Me.lblGlycemicIndex.BackColor = System.Drawing.Color.Silver
        Me.lblGlycemicIndex.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGlycemicIndex.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblGlycemicIndex.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGlycemicIndex.Location = New System.Drawing.Point(347, 284)
        Me.lblGlycemicIndex.Name = "lblGlycemicIndex"
        Me.lblGlycemicIndex.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGlycemicIndex.Size = New System.Drawing.Size(197, 33)
        Me.lblGlycemicIndex.TabIndex = 769
        Me.lblGlycemicIndex.Text = "Glycemic Index:"
        Me.lblGlycemicIndex.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmIMSH005
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.txtGlycemicIndex)
        Me.Controls.Add(Me.lblGlycemicIndex)
        Me.Controls.Add(Me.txtDeleteNutrient)
        Me.Controls.Add(Me.txtAddNutrient)
        Me.Controls.Add(Me.txtUpdateNutrient)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtNutrientDescription)
        Me.Controls.Add(Me.txtNutrientCode)
        Me.Controls.Add(Me.lblNutrientDescription)
        Me.Controls.Add(Me.lblNutrientCode)
        Me.Controls.Add(Me.txtDeleteGroup)
        Me.Controls.Add(Me.txtAddGroup)
        Me.Controls.Add(Me.txtGroupDescription)
        Me.Controls.Add(Me.txtGroupCode)
        Me.Controls.Add(Me.lblGroupCode)
        Me.Controls.Add(Me.lblGroupDescription)
        Me.Controls.Add(Me.txtUpdateGroup)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Controls.Add(Me.lstGroupItems)
        Me.Controls.Add(Me.lstGroups)
        Me.Controls.Add(Me.lblNutrients)
        Me.Controls.Add(Me.lblGroups)
        Me.Name = "frmIMSH005"
        Me.Text = "HERON - Nutrients and Nutrient Groups"
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
