<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH010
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH010))
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.lstUsers = New System.Windows.Forms.ListView()
        Me.lblUsers = New System.Windows.Forms.Label()
        Me.txtLogon = New System.Windows.Forms.TextBox()
        Me.lblLogon = New System.Windows.Forms.Label()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.lblLastName = New System.Windows.Forms.Label()
        Me.txtMiddleName = New System.Windows.Forms.TextBox()
        Me.lblMiddleName = New System.Windows.Forms.Label()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.lblFirstName = New System.Windows.Forms.Label()
        Me.lstRoles = New System.Windows.Forms.ListBox()
        Me.lblSystemRole = New System.Windows.Forms.Label()
        Me.picDisable = New System.Windows.Forms.PictureBox()
        Me.txtDisable = New System.Windows.Forms.TextBox()
        Me.picUpdate = New System.Windows.Forms.PictureBox()
        Me.txtUpdate = New System.Windows.Forms.TextBox()
        Me.picAdd = New System.Windows.Forms.PictureBox()
        Me.txtAdd = New System.Windows.Forms.TextBox()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDisable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'lstUsers
        '
        Me.lstUsers.BackColor = System.Drawing.Color.Gold
        Me.lstUsers.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstUsers.GridLines = True
        Me.lstUsers.HideSelection = False
        Me.lstUsers.Location = New System.Drawing.Point(99, 41)
        Me.lstUsers.Name = "lstUsers"
        Me.lstUsers.Size = New System.Drawing.Size(673, 166)
        Me.lstUsers.TabIndex = 1
        Me.lstUsers.UseCompatibleStateImageBehavior = False
        Me.lstUsers.View = System.Windows.Forms.View.Details
        '
        'lblUsers
        '
        Me.lblUsers.BackColor = System.Drawing.Color.White
        Me.lblUsers.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUsers.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblUsers.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUsers.Location = New System.Drawing.Point(99, 12)
        Me.lblUsers.Name = "lblUsers"
        Me.lblUsers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUsers.Size = New System.Drawing.Size(141, 26)
        Me.lblUsers.TabIndex = 707
        Me.lblUsers.Text = "Users:"
        Me.lblUsers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLogon
        '
        Me.txtLogon.AcceptsReturn = True
        Me.txtLogon.BackColor = System.Drawing.Color.Gold
        Me.txtLogon.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLogon.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtLogon.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLogon.Location = New System.Drawing.Point(258, 333)
        Me.txtLogon.MaxLength = 0
        Me.txtLogon.Name = "txtLogon"
        Me.txtLogon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLogon.Size = New System.Drawing.Size(514, 29)
        Me.txtLogon.TabIndex = 5
        Me.txtLogon.Text = " "
        '
        'lblLogon
        '
        Me.lblLogon.BackColor = System.Drawing.Color.White
        Me.lblLogon.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLogon.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblLogon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLogon.Location = New System.Drawing.Point(99, 334)
        Me.lblLogon.Name = "lblLogon"
        Me.lblLogon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLogon.Size = New System.Drawing.Size(141, 33)
        Me.lblLogon.TabIndex = 706
        Me.lblLogon.Text = "Logon:"
        Me.lblLogon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLastName
        '
        Me.txtLastName.AcceptsReturn = True
        Me.txtLastName.BackColor = System.Drawing.Color.Gold
        Me.txtLastName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLastName.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtLastName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLastName.Location = New System.Drawing.Point(258, 293)
        Me.txtLastName.MaxLength = 0
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLastName.Size = New System.Drawing.Size(514, 29)
        Me.txtLastName.TabIndex = 4
        Me.txtLastName.Text = " "
        '
        'lblLastName
        '
        Me.lblLastName.BackColor = System.Drawing.Color.White
        Me.lblLastName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLastName.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblLastName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLastName.Location = New System.Drawing.Point(99, 295)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLastName.Size = New System.Drawing.Size(141, 32)
        Me.lblLastName.TabIndex = 705
        Me.lblLastName.Text = "Last Name:"
        Me.lblLastName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMiddleName
        '
        Me.txtMiddleName.AcceptsReturn = True
        Me.txtMiddleName.BackColor = System.Drawing.Color.Gold
        Me.txtMiddleName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMiddleName.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMiddleName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMiddleName.Location = New System.Drawing.Point(258, 252)
        Me.txtMiddleName.MaxLength = 0
        Me.txtMiddleName.Name = "txtMiddleName"
        Me.txtMiddleName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMiddleName.Size = New System.Drawing.Size(514, 29)
        Me.txtMiddleName.TabIndex = 3
        Me.txtMiddleName.Text = " "
        '
        'lblMiddleName
        '
        Me.lblMiddleName.BackColor = System.Drawing.Color.White
        Me.lblMiddleName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMiddleName.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblMiddleName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMiddleName.Location = New System.Drawing.Point(99, 253)
        Me.lblMiddleName.Name = "lblMiddleName"
        Me.lblMiddleName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMiddleName.Size = New System.Drawing.Size(141, 33)
        Me.lblMiddleName.TabIndex = 704
        Me.lblMiddleName.Text = "Middle Name:"
        Me.lblMiddleName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFirstName
        '
        Me.txtFirstName.AcceptsReturn = True
        Me.txtFirstName.BackColor = System.Drawing.Color.Gold
        Me.txtFirstName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFirstName.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtFirstName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFirstName.Location = New System.Drawing.Point(258, 213)
        Me.txtFirstName.MaxLength = 0
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFirstName.Size = New System.Drawing.Size(514, 29)
        Me.txtFirstName.TabIndex = 2
        Me.txtFirstName.Text = " "
        '
        'lblFirstName
        '
        Me.lblFirstName.BackColor = System.Drawing.Color.White
        Me.lblFirstName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFirstName.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblFirstName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFirstName.Location = New System.Drawing.Point(99, 214)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFirstName.Size = New System.Drawing.Size(141, 32)
        Me.lblFirstName.TabIndex = 703
        Me.lblFirstName.Text = "First Name:"
        Me.lblFirstName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstRoles
        '
        Me.lstRoles.BackColor = System.Drawing.Color.Gold
        Me.lstRoles.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lstRoles.FormattingEnabled = True
        Me.lstRoles.ItemHeight = 22
        Me.lstRoles.Location = New System.Drawing.Point(258, 380)
        Me.lstRoles.Name = "lstRoles"
        Me.lstRoles.Size = New System.Drawing.Size(259, 114)
        Me.lstRoles.TabIndex = 6
        '
        'lblSystemRole
        '
        Me.lblSystemRole.BackColor = System.Drawing.Color.White
        Me.lblSystemRole.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSystemRole.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSystemRole.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSystemRole.Location = New System.Drawing.Point(99, 380)
        Me.lblSystemRole.Name = "lblSystemRole"
        Me.lblSystemRole.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSystemRole.Size = New System.Drawing.Size(141, 26)
        Me.lblSystemRole.TabIndex = 702
        Me.lblSystemRole.Text = "User Role:"
        Me.lblSystemRole.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picDisable
        '
        Me.picDisable.BackColor = System.Drawing.SystemColors.Control
        Me.picDisable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picDisable.Cursor = System.Windows.Forms.Cursors.Default
        Me.picDisable.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picDisable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picDisable.Image = CType(resources.GetObject("picDisable.Image"), System.Drawing.Image)
        Me.picDisable.Location = New System.Drawing.Point(11, 380)
        Me.picDisable.Name = "picDisable"
        Me.picDisable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picDisable.Size = New System.Drawing.Size(81, 81)
        Me.picDisable.TabIndex = 713
        Me.picDisable.TabStop = False
        '
        'txtDisable
        '
        Me.txtDisable.AcceptsReturn = True
        Me.txtDisable.BackColor = System.Drawing.Color.Gold
        Me.txtDisable.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDisable.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtDisable.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDisable.Location = New System.Drawing.Point(11, 465)
        Me.txtDisable.MaxLength = 0
        Me.txtDisable.Name = "txtDisable"
        Me.txtDisable.ReadOnly = True
        Me.txtDisable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDisable.Size = New System.Drawing.Size(81, 29)
        Me.txtDisable.TabIndex = 9
        Me.txtDisable.Text = "Disable"
        Me.txtDisable.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picUpdate
        '
        Me.picUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.picUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.picUpdate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picUpdate.Image = CType(resources.GetObject("picUpdate.Image"), System.Drawing.Image)
        Me.picUpdate.Location = New System.Drawing.Point(11, 258)
        Me.picUpdate.Name = "picUpdate"
        Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picUpdate.Size = New System.Drawing.Size(81, 81)
        Me.picUpdate.TabIndex = 712
        Me.picUpdate.TabStop = False
        '
        'txtUpdate
        '
        Me.txtUpdate.AcceptsReturn = True
        Me.txtUpdate.BackColor = System.Drawing.Color.Gold
        Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUpdate.Location = New System.Drawing.Point(11, 339)
        Me.txtUpdate.MaxLength = 0
        Me.txtUpdate.Name = "txtUpdate"
        Me.txtUpdate.ReadOnly = True
        Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
        Me.txtUpdate.TabIndex = 8
        Me.txtUpdate.Text = "Update"
        Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picAdd
        '
        Me.picAdd.BackColor = System.Drawing.SystemColors.Control
        Me.picAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.picAdd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picAdd.Image = CType(resources.GetObject("picAdd.Image"), System.Drawing.Image)
        Me.picAdd.Location = New System.Drawing.Point(11, 142)
        Me.picAdd.Name = "picAdd"
        Me.picAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picAdd.Size = New System.Drawing.Size(81, 81)
        Me.picAdd.TabIndex = 711
        Me.picAdd.TabStop = False
        '
        'txtAdd
        '
        Me.txtAdd.AcceptsReturn = True
        Me.txtAdd.BackColor = System.Drawing.Color.Gold
        Me.txtAdd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAdd.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtAdd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdd.Location = New System.Drawing.Point(11, 219)
        Me.txtAdd.MaxLength = 0
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.ReadOnly = True
        Me.txtAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAdd.Size = New System.Drawing.Size(81, 29)
        Me.txtAdd.TabIndex = 7
        Me.txtAdd.Text = "Add"
        Me.txtAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmIMSH010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.picDisable)
        Me.Controls.Add(Me.txtDisable)
        Me.Controls.Add(Me.picUpdate)
        Me.Controls.Add(Me.txtUpdate)
        Me.Controls.Add(Me.picAdd)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.lstUsers)
        Me.Controls.Add(Me.lblUsers)
        Me.Controls.Add(Me.txtLogon)
        Me.Controls.Add(Me.lblLogon)
        Me.Controls.Add(Me.txtLastName)
        Me.Controls.Add(Me.lblLastName)
        Me.Controls.Add(Me.txtMiddleName)
        Me.Controls.Add(Me.lblMiddleName)
        Me.Controls.Add(Me.txtFirstName)
        Me.Controls.Add(Me.lblFirstName)
        Me.Controls.Add(Me.lstRoles)
        Me.Controls.Add(Me.lblSystemRole)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH010"
        Me.Text = "HERON - Add or Update a User"
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDisable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstUsers As System.Windows.Forms.ListView
    Public WithEvents lblUsers As System.Windows.Forms.Label
    Public WithEvents txtLogon As System.Windows.Forms.TextBox
    Public WithEvents lblLogon As System.Windows.Forms.Label
    Public WithEvents txtLastName As System.Windows.Forms.TextBox
    Public WithEvents lblLastName As System.Windows.Forms.Label
    Public WithEvents txtMiddleName As System.Windows.Forms.TextBox
    Public WithEvents lblMiddleName As System.Windows.Forms.Label
    Public WithEvents txtFirstName As System.Windows.Forms.TextBox
    Public WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents lstRoles As System.Windows.Forms.ListBox
    Public WithEvents lblSystemRole As System.Windows.Forms.Label
    Public WithEvents picDisable As System.Windows.Forms.PictureBox
    Public WithEvents txtDisable As System.Windows.Forms.TextBox
    Public WithEvents picUpdate As System.Windows.Forms.PictureBox
    Public WithEvents txtUpdate As System.Windows.Forms.TextBox
    Public WithEvents picAdd As System.Windows.Forms.PictureBox
    Public WithEvents txtAdd As System.Windows.Forms.TextBox
#End Region
End Class
