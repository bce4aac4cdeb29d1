<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmIMSH049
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
    Friend WithEvents txtMenu As TextBox
    Friend WithEvents picMenu As PictureBox
    Public WithEvents picLocation As PictureBox
    Public WithEvents txtLocation As TextBox
    Public WithEvents picSeverity As PictureBox
    Public WithEvents txtSeverity As TextBox
    Public WithEvents picUpdate As PictureBox
    Public WithEvents txtUpdate As TextBox
    Public WithEvents picAdd As PictureBox
    Public WithEvents txtAdd As TextBox
    Friend WithEvents lstEvents As ListView
    Public WithEvents lblStudentID As Label
    Public WithEvents lblStartDate As Label
    Public WithEvents txtMessage As TextBox
    Public WithEvents txtEndDate As TextBox
    Public WithEvents lblEndDate As Label
    Public WithEvents txtStartDate As TextBox
    Public WithEvents lblName As Label
    Public WithEvents txtStudentName As TextBox
    Public WithEvents txtStudentID As TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH049))
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.picLocation = New System.Windows.Forms.PictureBox()
        Me.txtLocation = New System.Windows.Forms.TextBox()
        Me.picSeverity = New System.Windows.Forms.PictureBox()
        Me.txtSeverity = New System.Windows.Forms.TextBox()
        Me.picUpdate = New System.Windows.Forms.PictureBox()
        Me.txtUpdate = New System.Windows.Forms.TextBox()
        Me.picAdd = New System.Windows.Forms.PictureBox()
        Me.txtAdd = New System.Windows.Forms.TextBox()
        Me.lstEvents = New System.Windows.Forms.ListView()
        Me.lblStudentID = New System.Windows.Forms.Label()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtEndDate = New System.Windows.Forms.TextBox()
        Me.lblEndDate = New System.Windows.Forms.Label()
        Me.txtStartDate = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtStudentName = New System.Windows.Forms.TextBox()
        Me.txtStudentID = New System.Windows.Forms.TextBox()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSeverity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(12, 91)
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
        Me.picMenu.Location = New System.Drawing.Point(12, 12)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 716
        Me.picMenu.TabStop = False
        '
        'picLocation
        '
        Me.picLocation.BackColor = System.Drawing.SystemColors.Control
        Me.picLocation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picLocation.Cursor = System.Windows.Forms.Cursors.Default
        Me.picLocation.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picLocation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picLocation.Image = CType(resources.GetObject("picLocation.Image"), System.Drawing.Image)
        Me.picLocation.Location = New System.Drawing.Point(188, 12)
        Me.picLocation.Name = "picLocation"
        Me.picLocation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picLocation.Size = New System.Drawing.Size(80, 80)
        Me.picLocation.TabIndex = 1344
        Me.picLocation.TabStop = False
        '
        'txtLocation
        '
        Me.txtLocation.AcceptsReturn = True
        Me.txtLocation.BackColor = System.Drawing.Color.Gold
        Me.txtLocation.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLocation.Font = New System.Drawing.Font("Palatino Linotype", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtLocation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLocation.Location = New System.Drawing.Point(187, 93)
        Me.txtLocation.MaxLength = 0
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.ReadOnly = True
        Me.txtLocation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLocation.Size = New System.Drawing.Size(81, 31)
        Me.txtLocation.TabIndex = 2
        Me.txtLocation.Text = "Location"
        Me.txtLocation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picSeverity
        '
        Me.picSeverity.BackColor = System.Drawing.SystemColors.Control
        Me.picSeverity.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picSeverity.Cursor = System.Windows.Forms.Cursors.Default
        Me.picSeverity.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picSeverity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picSeverity.Image = CType(resources.GetObject("picSeverity.Image"), System.Drawing.Image)
        Me.picSeverity.Location = New System.Drawing.Point(274, 12)
        Me.picSeverity.Name = "picSeverity"
        Me.picSeverity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picSeverity.Size = New System.Drawing.Size(80, 80)
        Me.picSeverity.TabIndex = 1343
        Me.picSeverity.TabStop = False
        '
        'txtSeverity
        '
        Me.txtSeverity.AcceptsReturn = True
        Me.txtSeverity.BackColor = System.Drawing.Color.Gold
        Me.txtSeverity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSeverity.Font = New System.Drawing.Font("Palatino Linotype", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtSeverity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSeverity.Location = New System.Drawing.Point(273, 93)
        Me.txtSeverity.MaxLength = 0
        Me.txtSeverity.Name = "txtSeverity"
        Me.txtSeverity.ReadOnly = True
        Me.txtSeverity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSeverity.Size = New System.Drawing.Size(81, 31)
        Me.txtSeverity.TabIndex = 3
        Me.txtSeverity.Text = "Severity"
        Me.txtSeverity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picUpdate
        '
        Me.picUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.picUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.picUpdate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picUpdate.Image = CType(resources.GetObject("picUpdate.Image"), System.Drawing.Image)
        Me.picUpdate.Location = New System.Drawing.Point(360, 12)
        Me.picUpdate.Name = "picUpdate"
        Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picUpdate.Size = New System.Drawing.Size(80, 80)
        Me.picUpdate.TabIndex = 1342
        Me.picUpdate.TabStop = False
        '
        'txtUpdate
        '
        Me.txtUpdate.AcceptsReturn = True
        Me.txtUpdate.BackColor = System.Drawing.Color.Gold
        Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUpdate.Location = New System.Drawing.Point(359, 93)
        Me.txtUpdate.MaxLength = 0
        Me.txtUpdate.Name = "txtUpdate"
        Me.txtUpdate.ReadOnly = True
        Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUpdate.Size = New System.Drawing.Size(81, 31)
        Me.txtUpdate.TabIndex = 7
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
        Me.picAdd.Location = New System.Drawing.Point(99, 12)
        Me.picAdd.Name = "picAdd"
        Me.picAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picAdd.Size = New System.Drawing.Size(81, 81)
        Me.picAdd.TabIndex = 1341
        Me.picAdd.TabStop = False
        '
        'txtAdd
        '
        Me.txtAdd.AcceptsReturn = True
        Me.txtAdd.BackColor = System.Drawing.Color.Gold
        Me.txtAdd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAdd.Font = New System.Drawing.Font("Palatino Linotype", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtAdd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdd.Location = New System.Drawing.Point(99, 93)
        Me.txtAdd.MaxLength = 0
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.ReadOnly = True
        Me.txtAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAdd.Size = New System.Drawing.Size(81, 31)
        Me.txtAdd.TabIndex = 1
        Me.txtAdd.Text = "Add"
        Me.txtAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lstEvents
        '
        Me.lstEvents.BackColor = System.Drawing.Color.Gold
        Me.lstEvents.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstEvents.FullRowSelect = True
        Me.lstEvents.HideSelection = False
        Me.lstEvents.Location = New System.Drawing.Point(12, 199)
        Me.lstEvents.MultiSelect = False
        Me.lstEvents.Name = "lstEvents"
        Me.lstEvents.Size = New System.Drawing.Size(762, 330)
        Me.lstEvents.TabIndex = 6
        Me.lstEvents.UseCompatibleStateImageBehavior = False
        Me.lstEvents.View = System.Windows.Forms.View.Details
        '
        'lblStudentID
        '
        Me.lblStudentID.BackColor = System.Drawing.Color.Silver
        Me.lblStudentID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStudentID.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStudentID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStudentID.Location = New System.Drawing.Point(12, 129)
        Me.lblStudentID.Name = "lblStudentID"
        Me.lblStudentID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStudentID.Size = New System.Drawing.Size(110, 29)
        Me.lblStudentID.TabIndex = 1348
        Me.lblStudentID.Text = "Student ID:"
        Me.lblStudentID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStartDate
        '
        Me.lblStartDate.BackColor = System.Drawing.Color.Silver
        Me.lblStartDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStartDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStartDate.Location = New System.Drawing.Point(12, 163)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStartDate.Size = New System.Drawing.Size(110, 29)
        Me.lblStartDate.TabIndex = 1347
        Me.lblStartDate.Text = "Start Date:"
        Me.lblStartDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMessage
        '
        Me.txtMessage.AcceptsReturn = True
        Me.txtMessage.BackColor = System.Drawing.Color.Silver
        Me.txtMessage.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMessage.Location = New System.Drawing.Point(12, 535)
        Me.txtMessage.MaxLength = 0
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMessage.Size = New System.Drawing.Size(762, 24)
        Me.txtMessage.TabIndex = 1346
        Me.txtMessage.TabStop = False
        '
        'txtEndDate
        '
        Me.txtEndDate.AcceptsReturn = True
        Me.txtEndDate.BackColor = System.Drawing.Color.Gold
        Me.txtEndDate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEndDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEndDate.Location = New System.Drawing.Point(328, 165)
        Me.txtEndDate.MaxLength = 10
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEndDate.Size = New System.Drawing.Size(95, 29)
        Me.txtEndDate.TabIndex = 5
        Me.txtEndDate.Text = " "
        '
        'lblEndDate
        '
        Me.lblEndDate.BackColor = System.Drawing.Color.Silver
        Me.lblEndDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEndDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEndDate.Location = New System.Drawing.Point(227, 165)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEndDate.Size = New System.Drawing.Size(95, 29)
        Me.lblEndDate.TabIndex = 1354
        Me.lblEndDate.Text = "End Date:"
        Me.lblEndDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStartDate
        '
        Me.txtStartDate.AcceptsReturn = True
        Me.txtStartDate.BackColor = System.Drawing.Color.Gold
        Me.txtStartDate.CausesValidation = False
        Me.txtStartDate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStartDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStartDate.Location = New System.Drawing.Point(128, 164)
        Me.txtStartDate.MaxLength = 10
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStartDate.Size = New System.Drawing.Size(93, 29)
        Me.txtStartDate.TabIndex = 4
        Me.txtStartDate.Text = " "
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Silver
        Me.lblName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblName.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblName.Location = New System.Drawing.Point(227, 130)
        Me.lblName.Name = "lblName"
        Me.lblName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblName.Size = New System.Drawing.Size(64, 29)
        Me.lblName.TabIndex = 1353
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
        Me.txtStudentName.Location = New System.Drawing.Point(297, 130)
        Me.txtStudentName.MaxLength = 0
        Me.txtStudentName.Name = "txtStudentName"
        Me.txtStudentName.ReadOnly = True
        Me.txtStudentName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStudentName.Size = New System.Drawing.Size(477, 29)
        Me.txtStudentName.TabIndex = 1352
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
        Me.txtStudentID.Location = New System.Drawing.Point(128, 130)
        Me.txtStudentID.MaxLength = 0
        Me.txtStudentID.Name = "txtStudentID"
        Me.txtStudentID.ReadOnly = True
        Me.txtStudentID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStudentID.Size = New System.Drawing.Size(93, 29)
        Me.txtStudentID.TabIndex = 1351
        Me.txtStudentID.TabStop = False
        Me.txtStudentID.Text = " "
        '
        'frmIMSH049
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.txtEndDate)
        Me.Controls.Add(Me.lblEndDate)
        Me.Controls.Add(Me.txtStartDate)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtStudentName)
        Me.Controls.Add(Me.txtStudentID)
        Me.Controls.Add(Me.lstEvents)
        Me.Controls.Add(Me.lblStudentID)
        Me.Controls.Add(Me.lblStartDate)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.picLocation)
        Me.Controls.Add(Me.txtLocation)
        Me.Controls.Add(Me.picSeverity)
        Me.Controls.Add(Me.txtSeverity)
        Me.Controls.Add(Me.picUpdate)
        Me.Controls.Add(Me.txtUpdate)
        Me.Controls.Add(Me.picAdd)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH049"
        Me.Text = "HERON - Student Pain Reporting"
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSeverity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region

End Class
