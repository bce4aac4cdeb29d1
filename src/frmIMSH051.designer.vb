<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH051
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents txtPrior As System.Windows.Forms.TextBox
	Friend WithEvents picPrior As System.Windows.Forms.PictureBox
	Friend WithEvents txtMenu As System.Windows.Forms.TextBox
	Friend WithEvents picMenu As System.Windows.Forms.PictureBox
	Public WithEvents txtStudentPainID As System.Windows.Forms.TextBox
	Public WithEvents picDelete As System.Windows.Forms.PictureBox
	Public WithEvents txtDelete As System.Windows.Forms.TextBox
	Public WithEvents picUpdate As System.Windows.Forms.PictureBox
	Public WithEvents txtUpdate As System.Windows.Forms.TextBox
	Public WithEvents txtMessage As System.Windows.Forms.TextBox
	Public WithEvents txtSeverity As System.Windows.Forms.TextBox
	Public WithEvents txtLocation As System.Windows.Forms.TextBox
	Public WithEvents txtDuration As System.Windows.Forms.TextBox
	Public WithEvents txtStartTime As System.Windows.Forms.TextBox
	Public WithEvents lblStartTime As System.Windows.Forms.Label
	Public WithEvents lblSeverity As System.Windows.Forms.Label
	Public WithEvents lblMinutes As System.Windows.Forms.Label
	Public WithEvents txtStartDate As System.Windows.Forms.TextBox
	Public WithEvents lblDuration As System.Windows.Forms.Label
	Public WithEvents lblName As System.Windows.Forms.Label
	Public WithEvents txtStudentName As System.Windows.Forms.TextBox
	Public WithEvents lblStudentID As System.Windows.Forms.Label
	Public WithEvents txtStudentID As System.Windows.Forms.TextBox
	Friend WithEvents lstSeverities As System.Windows.Forms.ListBox
	Public WithEvents lblStartDate As System.Windows.Forms.Label
	Friend WithEvents lstLocations As System.Windows.Forms.ListBox
	Public WithEvents lblLocation As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH051))
        Me.txtPrior = New System.Windows.Forms.TextBox()
        Me.picPrior = New System.Windows.Forms.PictureBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.txtStudentPainID = New System.Windows.Forms.TextBox()
        Me.picDelete = New System.Windows.Forms.PictureBox()
        Me.txtDelete = New System.Windows.Forms.TextBox()
        Me.picUpdate = New System.Windows.Forms.PictureBox()
        Me.txtUpdate = New System.Windows.Forms.TextBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtSeverity = New System.Windows.Forms.TextBox()
        Me.txtLocation = New System.Windows.Forms.TextBox()
        Me.txtDuration = New System.Windows.Forms.TextBox()
        Me.txtStartTime = New System.Windows.Forms.TextBox()
        Me.lblStartTime = New System.Windows.Forms.Label()
        Me.lblSeverity = New System.Windows.Forms.Label()
        Me.lblMinutes = New System.Windows.Forms.Label()
        Me.txtStartDate = New System.Windows.Forms.TextBox()
        Me.lblDuration = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtStudentName = New System.Windows.Forms.TextBox()
        Me.lblStudentID = New System.Windows.Forms.Label()
        Me.txtStudentID = New System.Windows.Forms.TextBox()
        Me.lstSeverities = New System.Windows.Forms.ListBox()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.lstLocations = New System.Windows.Forms.ListBox()
        Me.lblLocation = New System.Windows.Forms.Label()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtPrior
        '
        Me.txtPrior.BackColor = System.Drawing.Color.Gold
        Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrior.Location = New System.Drawing.Point(100, 91)
        Me.txtPrior.Name = "txtPrior"
        Me.txtPrior.ReadOnly = True
        Me.txtPrior.Size = New System.Drawing.Size(80, 31)
        Me.txtPrior.TabIndex = 1
        Me.txtPrior.Text = "Prior"
        Me.txtPrior.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picPrior
        '
        Me.picPrior.Image = CType(resources.GetObject("picPrior.Image"), System.Drawing.Image)
        Me.picPrior.Location = New System.Drawing.Point(100, 12)
        Me.picPrior.Name = "picPrior"
        Me.picPrior.Size = New System.Drawing.Size(80, 80)
        Me.picPrior.TabIndex = 1396
        Me.picPrior.TabStop = False
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(14, 91)
        Me.txtMenu.Name = "txtMenu"
        Me.txtMenu.ReadOnly = True
        Me.txtMenu.Size = New System.Drawing.Size(80, 31)
        Me.txtMenu.TabIndex = 0
        Me.txtMenu.Text = "Menu"
        Me.txtMenu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picMenu
        '
        Me.picMenu.Image = CType(resources.GetObject("picMenu.Image"), System.Drawing.Image)
        Me.picMenu.Location = New System.Drawing.Point(14, 12)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 1395
        Me.picMenu.TabStop = False
        '
        'txtStudentPainID
        '
        Me.txtStudentPainID.AcceptsReturn = True
        Me.txtStudentPainID.BackColor = System.Drawing.Color.White
        Me.txtStudentPainID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStudentPainID.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStudentPainID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStudentPainID.Location = New System.Drawing.Point(679, 22)
        Me.txtStudentPainID.MaxLength = 0
        Me.txtStudentPainID.Name = "txtStudentPainID"
        Me.txtStudentPainID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStudentPainID.Size = New System.Drawing.Size(93, 29)
        Me.txtStudentPainID.TabIndex = 1401
        Me.txtStudentPainID.TabStop = False
        Me.txtStudentPainID.Text = " "
        Me.txtStudentPainID.Visible = False
        '
        'picDelete
        '
        Me.picDelete.BackColor = System.Drawing.SystemColors.Control
        Me.picDelete.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.picDelete.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picDelete.Image = CType(resources.GetObject("picDelete.Image"), System.Drawing.Image)
        Me.picDelete.Location = New System.Drawing.Point(280, 12)
        Me.picDelete.Name = "picDelete"
        Me.picDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picDelete.Size = New System.Drawing.Size(80, 80)
        Me.picDelete.TabIndex = 1400
        Me.picDelete.TabStop = False
        '
        'txtDelete
        '
        Me.txtDelete.AcceptsReturn = True
        Me.txtDelete.BackColor = System.Drawing.Color.Gold
        Me.txtDelete.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDelete.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDelete.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDelete.Location = New System.Drawing.Point(280, 93)
        Me.txtDelete.MaxLength = 0
        Me.txtDelete.Name = "txtDelete"
        Me.txtDelete.ReadOnly = True
        Me.txtDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDelete.Size = New System.Drawing.Size(80, 29)
        Me.txtDelete.TabIndex = 8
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
        Me.picUpdate.Location = New System.Drawing.Point(194, 12)
        Me.picUpdate.Name = "picUpdate"
        Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picUpdate.Size = New System.Drawing.Size(80, 80)
        Me.picUpdate.TabIndex = 1399
        Me.picUpdate.TabStop = False
        '
        'txtUpdate
        '
        Me.txtUpdate.AcceptsReturn = True
        Me.txtUpdate.BackColor = System.Drawing.Color.Gold
        Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUpdate.Location = New System.Drawing.Point(193, 93)
        Me.txtUpdate.MaxLength = 0
        Me.txtUpdate.Name = "txtUpdate"
        Me.txtUpdate.ReadOnly = True
        Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
        Me.txtUpdate.TabIndex = 7
        Me.txtUpdate.Text = "Update"
        Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMessage
        '
        Me.txtMessage.AcceptsReturn = True
        Me.txtMessage.BackColor = System.Drawing.Color.Silver
        Me.txtMessage.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMessage.Location = New System.Drawing.Point(13, 531)
        Me.txtMessage.MaxLength = 0
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMessage.Size = New System.Drawing.Size(760, 24)
        Me.txtMessage.TabIndex = 1419
        Me.txtMessage.TabStop = False
        '
        'txtSeverity
        '
        Me.txtSeverity.AcceptsReturn = True
        Me.txtSeverity.BackColor = System.Drawing.Color.White
        Me.txtSeverity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSeverity.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSeverity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSeverity.Location = New System.Drawing.Point(434, 236)
        Me.txtSeverity.MaxLength = 0
        Me.txtSeverity.Name = "txtSeverity"
        Me.txtSeverity.ReadOnly = True
        Me.txtSeverity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSeverity.Size = New System.Drawing.Size(136, 29)
        Me.txtSeverity.TabIndex = 1418
        Me.txtSeverity.TabStop = False
        Me.txtSeverity.Text = " "
        '
        'txtLocation
        '
        Me.txtLocation.AcceptsReturn = True
        Me.txtLocation.BackColor = System.Drawing.Color.White
        Me.txtLocation.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLocation.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLocation.Location = New System.Drawing.Point(13, 204)
        Me.txtLocation.MaxLength = 0
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.ReadOnly = True
        Me.txtLocation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLocation.Size = New System.Drawing.Size(307, 29)
        Me.txtLocation.TabIndex = 1417
        Me.txtLocation.TabStop = False
        Me.txtLocation.Text = " "
        '
        'txtDuration
        '
        Me.txtDuration.AcceptsReturn = True
        Me.txtDuration.BackColor = System.Drawing.Color.Gold
        Me.txtDuration.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDuration.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuration.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDuration.Location = New System.Drawing.Point(434, 204)
        Me.txtDuration.MaxLength = 3
        Me.txtDuration.Name = "txtDuration"
        Me.txtDuration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDuration.Size = New System.Drawing.Size(57, 29)
        Me.txtDuration.TabIndex = 5
        Me.txtDuration.Text = " "
        '
        'txtStartTime
        '
        Me.txtStartTime.AcceptsReturn = True
        Me.txtStartTime.BackColor = System.Drawing.Color.Gold
        Me.txtStartTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStartTime.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStartTime.Location = New System.Drawing.Point(677, 168)
        Me.txtStartTime.MaxLength = 5
        Me.txtStartTime.Name = "txtStartTime"
        Me.txtStartTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStartTime.Size = New System.Drawing.Size(95, 29)
        Me.txtStartTime.TabIndex = 4
        Me.txtStartTime.Text = " "
        '
        'lblStartTime
        '
        Me.lblStartTime.BackColor = System.Drawing.Color.Silver
        Me.lblStartTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStartTime.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStartTime.Location = New System.Drawing.Point(576, 168)
        Me.lblStartTime.Name = "lblStartTime"
        Me.lblStartTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStartTime.Size = New System.Drawing.Size(95, 29)
        Me.lblStartTime.TabIndex = 1416
        Me.lblStartTime.Text = "Start Time:"
        Me.lblStartTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSeverity
        '
        Me.lblSeverity.BackColor = System.Drawing.Color.Silver
        Me.lblSeverity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSeverity.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeverity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSeverity.Location = New System.Drawing.Point(333, 236)
        Me.lblSeverity.Name = "lblSeverity"
        Me.lblSeverity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSeverity.Size = New System.Drawing.Size(95, 29)
        Me.lblSeverity.TabIndex = 1415
        Me.lblSeverity.Text = "Severity:"
        Me.lblSeverity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMinutes
        '
        Me.lblMinutes.BackColor = System.Drawing.Color.Silver
        Me.lblMinutes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMinutes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinutes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMinutes.Location = New System.Drawing.Point(497, 204)
        Me.lblMinutes.Name = "lblMinutes"
        Me.lblMinutes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMinutes.Size = New System.Drawing.Size(73, 29)
        Me.lblMinutes.TabIndex = 1414
        Me.lblMinutes.Text = "minutes"
        Me.lblMinutes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStartDate
        '
        Me.txtStartDate.AcceptsReturn = True
        Me.txtStartDate.BackColor = System.Drawing.Color.Gold
        Me.txtStartDate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStartDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStartDate.Location = New System.Drawing.Point(434, 168)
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
        Me.lblDuration.Location = New System.Drawing.Point(333, 204)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDuration.Size = New System.Drawing.Size(95, 29)
        Me.lblDuration.TabIndex = 1413
        Me.lblDuration.Text = "Duration:"
        Me.lblDuration.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Silver
        Me.lblName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblName.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblName.Location = New System.Drawing.Point(227, 128)
        Me.lblName.Name = "lblName"
        Me.lblName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblName.Size = New System.Drawing.Size(64, 29)
        Me.lblName.TabIndex = 1412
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
        Me.txtStudentName.Location = New System.Drawing.Point(297, 128)
        Me.txtStudentName.MaxLength = 0
        Me.txtStudentName.Name = "txtStudentName"
        Me.txtStudentName.ReadOnly = True
        Me.txtStudentName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStudentName.Size = New System.Drawing.Size(475, 29)
        Me.txtStudentName.TabIndex = 1411
        Me.txtStudentName.TabStop = False
        Me.txtStudentName.Text = " "
        '
        'lblStudentID
        '
        Me.lblStudentID.BackColor = System.Drawing.Color.Silver
        Me.lblStudentID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStudentID.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStudentID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStudentID.Location = New System.Drawing.Point(13, 128)
        Me.lblStudentID.Name = "lblStudentID"
        Me.lblStudentID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStudentID.Size = New System.Drawing.Size(108, 29)
        Me.lblStudentID.TabIndex = 1410
        Me.lblStudentID.Text = "Student ID:"
        Me.lblStudentID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStudentID
        '
        Me.txtStudentID.AcceptsReturn = True
        Me.txtStudentID.BackColor = System.Drawing.Color.White
        Me.txtStudentID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStudentID.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStudentID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStudentID.Location = New System.Drawing.Point(128, 128)
        Me.txtStudentID.MaxLength = 0
        Me.txtStudentID.Name = "txtStudentID"
        Me.txtStudentID.ReadOnly = True
        Me.txtStudentID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStudentID.Size = New System.Drawing.Size(93, 29)
        Me.txtStudentID.TabIndex = 1409
        Me.txtStudentID.TabStop = False
        Me.txtStudentID.Text = " "
        '
        'lstSeverities
        '
        Me.lstSeverities.BackColor = System.Drawing.Color.Gold
        Me.lstSeverities.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSeverities.FormattingEnabled = True
        Me.lstSeverities.ItemHeight = 22
        Me.lstSeverities.Location = New System.Drawing.Point(434, 279)
        Me.lstSeverities.Name = "lstSeverities"
        Me.lstSeverities.Size = New System.Drawing.Size(136, 246)
        Me.lstSeverities.TabIndex = 6
        '
        'lblStartDate
        '
        Me.lblStartDate.BackColor = System.Drawing.Color.Silver
        Me.lblStartDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStartDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStartDate.Location = New System.Drawing.Point(333, 168)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStartDate.Size = New System.Drawing.Size(95, 29)
        Me.lblStartDate.TabIndex = 1408
        Me.lblStartDate.Text = "Start Date:"
        Me.lblStartDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstLocations
        '
        Me.lstLocations.BackColor = System.Drawing.Color.Gold
        Me.lstLocations.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLocations.FormattingEnabled = True
        Me.lstLocations.ItemHeight = 22
        Me.lstLocations.Location = New System.Drawing.Point(13, 236)
        Me.lstLocations.Name = "lstLocations"
        Me.lstLocations.Size = New System.Drawing.Size(307, 290)
        Me.lstLocations.TabIndex = 2
        '
        'lblLocation
        '
        Me.lblLocation.BackColor = System.Drawing.Color.Silver
        Me.lblLocation.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLocation.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLocation.Location = New System.Drawing.Point(13, 168)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLocation.Size = New System.Drawing.Size(81, 29)
        Me.lblLocation.TabIndex = 1407
        Me.lblLocation.Text = "Location:"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmIMSH051
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtSeverity)
        Me.Controls.Add(Me.txtLocation)
        Me.Controls.Add(Me.txtDuration)
        Me.Controls.Add(Me.txtStartTime)
        Me.Controls.Add(Me.lblStartTime)
        Me.Controls.Add(Me.lblSeverity)
        Me.Controls.Add(Me.lblMinutes)
        Me.Controls.Add(Me.txtStartDate)
        Me.Controls.Add(Me.lblDuration)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtStudentName)
        Me.Controls.Add(Me.lblStudentID)
        Me.Controls.Add(Me.txtStudentID)
        Me.Controls.Add(Me.lstSeverities)
        Me.Controls.Add(Me.lblStartDate)
        Me.Controls.Add(Me.lstLocations)
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.txtStudentPainID)
        Me.Controls.Add(Me.picDelete)
        Me.Controls.Add(Me.txtDelete)
        Me.Controls.Add(Me.picUpdate)
        Me.Controls.Add(Me.txtUpdate)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH051"
        Me.Text = "HERON - Update a Student Pain Report"
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
