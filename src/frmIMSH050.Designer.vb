<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmIMSH050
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
	Public WithEvents lblName As System.Windows.Forms.Label
	Public WithEvents txtStudentName As System.Windows.Forms.TextBox
	Public WithEvents txtStudentID As System.Windows.Forms.TextBox
	Public WithEvents lblStudentID As System.Windows.Forms.Label
	Public WithEvents picAdd As System.Windows.Forms.PictureBox
	Public WithEvents txtAdd As System.Windows.Forms.TextBox
	Friend WithEvents txtMenu As System.Windows.Forms.TextBox
	Friend WithEvents picMenu As System.Windows.Forms.PictureBox
	Friend WithEvents txtPrior As System.Windows.Forms.TextBox
	Friend WithEvents picPrior As System.Windows.Forms.PictureBox
	Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	Public WithEvents txtDuration As System.Windows.Forms.TextBox
	Public WithEvents lblStartTime As System.Windows.Forms.Label
	Public WithEvents lblSeverity As System.Windows.Forms.Label
	Public WithEvents lblMinutes As System.Windows.Forms.Label
	Public WithEvents txtStartDate As System.Windows.Forms.TextBox
	Public WithEvents lblDuration As System.Windows.Forms.Label
	Public WithEvents lblStartDate As System.Windows.Forms.Label
	Public WithEvents lblLocation As System.Windows.Forms.Label
	Public WithEvents txtStartTime As System.Windows.Forms.TextBox
	Protected WithEvents lstLocations As System.Windows.Forms.ListBox
	Public WithEvents txtModifiers As System.Windows.Forms.TextBox
	Public WithEvents lblModifiers As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH050))
        Me.lblName = New System.Windows.Forms.Label
        Me.txtStudentName = New System.Windows.Forms.TextBox
        Me.txtStudentID = New System.Windows.Forms.TextBox
        Me.lblStudentID = New System.Windows.Forms.Label
        Me.picAdd = New System.Windows.Forms.PictureBox
        Me.txtAdd = New System.Windows.Forms.TextBox
        Me.txtMenu = New System.Windows.Forms.TextBox
        Me.picMenu = New System.Windows.Forms.PictureBox
        Me.txtPrior = New System.Windows.Forms.TextBox
        Me.picPrior = New System.Windows.Forms.PictureBox
        Me.txtMessage = New System.Windows.Forms.TextBox
        Me.txtDuration = New System.Windows.Forms.TextBox
        Me.lblStartTime = New System.Windows.Forms.Label
        Me.lblSeverity = New System.Windows.Forms.Label
        Me.lblMinutes = New System.Windows.Forms.Label
        Me.txtStartDate = New System.Windows.Forms.TextBox
        Me.lblDuration = New System.Windows.Forms.Label
        Me.lstSeverities = New System.Windows.Forms.ListBox
        Me.lblStartDate = New System.Windows.Forms.Label
        Me.lstLocations = New System.Windows.Forms.ListBox
        Me.lblLocation = New System.Windows.Forms.Label
        Me.txtStartTime = New System.Windows.Forms.TextBox
        Me.txtModifiers = New System.Windows.Forms.TextBox
        Me.lblModifiers = New System.Windows.Forms.Label
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Silver
        Me.lblName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblName.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblName.Location = New System.Drawing.Point(294, 50)
        Me.lblName.Name = "lblName"
        Me.lblName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblName.Size = New System.Drawing.Size(99, 29)
        Me.lblName.TabIndex = 1371
        Me.lblName.Text = "Name:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStudentName
        '
        Me.txtStudentName.AcceptsReturn = True
        Me.txtStudentName.BackColor = System.Drawing.Color.White
        Me.txtStudentName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStudentName.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStudentName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStudentName.Location = New System.Drawing.Point(399, 50)
        Me.txtStudentName.MaxLength = 0
        Me.txtStudentName.Name = "txtStudentName"
        Me.txtStudentName.ReadOnly = True
        Me.txtStudentName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStudentName.Size = New System.Drawing.Size(370, 29)
        Me.txtStudentName.TabIndex = 1370
        Me.txtStudentName.TabStop = False
        Me.txtStudentName.Text = " "
        '
        'txtStudentID
        '
        Me.txtStudentID.AcceptsReturn = True
        Me.txtStudentID.BackColor = System.Drawing.Color.White
        Me.txtStudentID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStudentID.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStudentID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStudentID.Location = New System.Drawing.Point(399, 12)
        Me.txtStudentID.MaxLength = 0
        Me.txtStudentID.Name = "txtStudentID"
        Me.txtStudentID.ReadOnly = True
        Me.txtStudentID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStudentID.Size = New System.Drawing.Size(93, 29)
        Me.txtStudentID.TabIndex = 1369
        Me.txtStudentID.TabStop = False
        Me.txtStudentID.Text = " "
        '
        'lblStudentID
        '
        Me.lblStudentID.BackColor = System.Drawing.Color.Silver
        Me.lblStudentID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStudentID.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStudentID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStudentID.Location = New System.Drawing.Point(294, 12)
        Me.lblStudentID.Name = "lblStudentID"
        Me.lblStudentID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStudentID.Size = New System.Drawing.Size(99, 29)
        Me.lblStudentID.TabIndex = 1368
        Me.lblStudentID.Text = "Student ID:"
        Me.lblStudentID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picAdd
        '
        Me.picAdd.BackColor = System.Drawing.SystemColors.Control
        Me.picAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.picAdd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picAdd.Image = CType(resources.GetObject("picAdd.Image"), System.Drawing.Image)
        Me.picAdd.Location = New System.Drawing.Point(207, 12)
        Me.picAdd.Name = "picAdd"
        Me.picAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picAdd.Size = New System.Drawing.Size(81, 81)
        Me.picAdd.TabIndex = 1363
        Me.picAdd.TabStop = False
        '
        'txtAdd
        '
        Me.txtAdd.AcceptsReturn = True
        Me.txtAdd.BackColor = System.Drawing.Color.Gold
        Me.txtAdd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAdd.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtAdd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdd.Location = New System.Drawing.Point(207, 91)
        Me.txtAdd.MaxLength = 0
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.ReadOnly = True
        Me.txtAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAdd.Size = New System.Drawing.Size(80, 29)
        Me.txtAdd.TabIndex = 7
        Me.txtAdd.Text = "Add"
        Me.txtAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(9, 91)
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
        Me.picMenu.Location = New System.Drawing.Point(9, 12)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 1362
        Me.picMenu.TabStop = False
        '
        'txtPrior
        '
        Me.txtPrior.BackColor = System.Drawing.Color.Gold
        Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrior.Location = New System.Drawing.Point(107, 91)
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
        Me.picPrior.Location = New System.Drawing.Point(107, 12)
        Me.picPrior.Name = "picPrior"
        Me.picPrior.Size = New System.Drawing.Size(80, 80)
        Me.picPrior.TabIndex = 1374
        Me.picPrior.TabStop = False
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(12, 520)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(757, 29)
        Me.txtMessage.TabIndex = 1375
        '
        'txtDuration
        '
        Me.txtDuration.AcceptsReturn = True
        Me.txtDuration.BackColor = System.Drawing.Color.Gold
        Me.txtDuration.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDuration.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuration.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDuration.Location = New System.Drawing.Point(427, 158)
        Me.txtDuration.MaxLength = 4
        Me.txtDuration.Name = "txtDuration"
        Me.txtDuration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDuration.Size = New System.Drawing.Size(52, 29)
        Me.txtDuration.TabIndex = 5
        Me.txtDuration.Text = " "
        '
        'lblStartTime
        '
        Me.lblStartTime.BackColor = System.Drawing.Color.Silver
        Me.lblStartTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStartTime.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStartTime.Location = New System.Drawing.Point(569, 125)
        Me.lblStartTime.Name = "lblStartTime"
        Me.lblStartTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStartTime.Size = New System.Drawing.Size(95, 29)
        Me.lblStartTime.TabIndex = 1385
        Me.lblStartTime.Text = "Start Time:"
        Me.lblStartTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSeverity
        '
        Me.lblSeverity.BackColor = System.Drawing.Color.Silver
        Me.lblSeverity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSeverity.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeverity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSeverity.Location = New System.Drawing.Point(326, 193)
        Me.lblSeverity.Name = "lblSeverity"
        Me.lblSeverity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSeverity.Size = New System.Drawing.Size(95, 29)
        Me.lblSeverity.TabIndex = 1384
        Me.lblSeverity.Text = "Severity:"
        Me.lblSeverity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMinutes
        '
        Me.lblMinutes.BackColor = System.Drawing.Color.Silver
        Me.lblMinutes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMinutes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinutes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMinutes.Location = New System.Drawing.Point(485, 158)
        Me.lblMinutes.Name = "lblMinutes"
        Me.lblMinutes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMinutes.Size = New System.Drawing.Size(78, 29)
        Me.lblMinutes.TabIndex = 1383
        Me.lblMinutes.Text = "minutes"
        Me.lblMinutes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStartDate
        '
        Me.txtStartDate.AcceptsReturn = True
        Me.txtStartDate.BackColor = System.Drawing.Color.Gold
        Me.txtStartDate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStartDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStartDate.Location = New System.Drawing.Point(427, 125)
        Me.txtStartDate.MaxLength = 10
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStartDate.Size = New System.Drawing.Size(136, 29)
        Me.txtStartDate.TabIndex = 3
        Me.txtStartDate.Text = " "
        '
        'lblDuration
        '
        Me.lblDuration.BackColor = System.Drawing.Color.Silver
        Me.lblDuration.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDuration.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDuration.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDuration.Location = New System.Drawing.Point(326, 158)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDuration.Size = New System.Drawing.Size(95, 29)
        Me.lblDuration.TabIndex = 1382
        Me.lblDuration.Text = "Duration:"
        Me.lblDuration.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstSeverities
        '
        Me.lstSeverities.BackColor = System.Drawing.Color.Gold
        Me.lstSeverities.CausesValidation = False
        Me.lstSeverities.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSeverities.ItemHeight = 22
        Me.lstSeverities.Location = New System.Drawing.Point(326, 242)
        Me.lstSeverities.Name = "lstSeverities"
        Me.lstSeverities.Size = New System.Drawing.Size(443, 268)
        Me.lstSeverities.TabIndex = 6
        '
        'lblStartDate
        '
        Me.lblStartDate.BackColor = System.Drawing.Color.Silver
        Me.lblStartDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStartDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStartDate.Location = New System.Drawing.Point(326, 125)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStartDate.Size = New System.Drawing.Size(95, 29)
        Me.lblStartDate.TabIndex = 1381
        Me.lblStartDate.Text = "Start Date:"
        Me.lblStartDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstLocations
        '
        Me.lstLocations.BackColor = System.Drawing.Color.Gold
        Me.lstLocations.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLocations.FormattingEnabled = True
        Me.lstLocations.ItemHeight = 22
        Me.lstLocations.Location = New System.Drawing.Point(9, 154)
        Me.lstLocations.Name = "lstLocations"
        Me.lstLocations.Size = New System.Drawing.Size(311, 356)
        Me.lstLocations.TabIndex = 2
        '
        'lblLocation
        '
        Me.lblLocation.BackColor = System.Drawing.Color.Silver
        Me.lblLocation.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLocation.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLocation.Location = New System.Drawing.Point(9, 125)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLocation.Size = New System.Drawing.Size(80, 26)
        Me.lblLocation.TabIndex = 1380
        Me.lblLocation.Text = "Location:"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStartTime
        '
        Me.txtStartTime.AcceptsReturn = True
        Me.txtStartTime.BackColor = System.Drawing.Color.Gold
        Me.txtStartTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStartTime.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStartTime.Location = New System.Drawing.Point(670, 125)
        Me.txtStartTime.MaxLength = 5
        Me.txtStartTime.Name = "txtStartTime"
        Me.txtStartTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStartTime.Size = New System.Drawing.Size(95, 29)
        Me.txtStartTime.TabIndex = 4
        Me.txtStartTime.Text = " "
        '
        'txtModifiers
        '
        Me.txtModifiers.AcceptsReturn = True
        Me.txtModifiers.BackColor = System.Drawing.Color.White
        Me.txtModifiers.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtModifiers.Enabled = False
        Me.txtModifiers.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModifiers.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtModifiers.Location = New System.Drawing.Point(569, 193)
        Me.txtModifiers.MaxLength = 5
        Me.txtModifiers.Name = "txtModifiers"
        Me.txtModifiers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtModifiers.Size = New System.Drawing.Size(200, 29)
        Me.txtModifiers.TabIndex = 1386
        Me.txtModifiers.Text = "Private"
        Me.txtModifiers.Visible = False
        '
        'lblModifiers
        '
        Me.lblModifiers.BackColor = System.Drawing.Color.Silver
        Me.lblModifiers.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblModifiers.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModifiers.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblModifiers.Location = New System.Drawing.Point(468, 193)
        Me.lblModifiers.Name = "lblModifiers"
        Me.lblModifiers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblModifiers.Size = New System.Drawing.Size(95, 29)
        Me.lblModifiers.TabIndex = 1387
        Me.lblModifiers.Text = "Modifiers:"
        Me.lblModifiers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblModifiers.Visible = False
        '
        'frmIMSH050
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.txtModifiers)
        Me.Controls.Add(Me.lblModifiers)
        Me.Controls.Add(Me.txtStartTime)
        Me.Controls.Add(Me.txtDuration)
        Me.Controls.Add(Me.lblStartTime)
        Me.Controls.Add(Me.lblSeverity)
        Me.Controls.Add(Me.lblMinutes)
        Me.Controls.Add(Me.txtStartDate)
        Me.Controls.Add(Me.lblDuration)
        Me.Controls.Add(Me.lstSeverities)
        Me.Controls.Add(Me.lblStartDate)
        Me.Controls.Add(Me.lstLocations)
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtStudentName)
        Me.Controls.Add(Me.txtStudentID)
        Me.Controls.Add(Me.lblStudentID)
        Me.Controls.Add(Me.picAdd)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH050"
        Me.Text = "HERON - Add a student pain report"
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents lstSeverities As System.Windows.Forms.ListBox
#End Region
End Class
