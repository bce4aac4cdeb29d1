<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH054
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH054))
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.picUpdate = New System.Windows.Forms.PictureBox()
        Me.txtUpdate = New System.Windows.Forms.TextBox()
        Me.txtResponseDays = New System.Windows.Forms.TextBox()
        Me.lblResponseDays = New System.Windows.Forms.Label()
        Me.lblUser = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.txtSpeechVolume = New System.Windows.Forms.TextBox()
        Me.lblSpeechVolume = New System.Windows.Forms.Label()
        Me.txtSpeechRate = New System.Windows.Forms.TextBox()
        Me.lblSpeechRate = New System.Windows.Forms.Label()
        Me.lblSpeechVoice = New System.Windows.Forms.Label()
        Me.lstVoices = New System.Windows.Forms.ListBox()
        Me.txtSpeechVoice = New System.Windows.Forms.TextBox()
        Me.txtStudentID = New System.Windows.Forms.TextBox()
        Me.lblStudentID = New System.Windows.Forms.Label()
        Me.txtStudentName = New System.Windows.Forms.TextBox()
        Me.lblStudentName = New System.Windows.Forms.Label()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.picMenu.TabIndex = 712
        Me.picMenu.TabStop = False
        '
        'picUpdate
        '
        Me.picUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.picUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.picUpdate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picUpdate.Image = CType(resources.GetObject("picUpdate.Image"), System.Drawing.Image)
        Me.picUpdate.Location = New System.Drawing.Point(108, 12)
        Me.picUpdate.Name = "picUpdate"
        Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picUpdate.Size = New System.Drawing.Size(81, 81)
        Me.picUpdate.TabIndex = 721
        Me.picUpdate.TabStop = False
        '
        'txtUpdate
        '
        Me.txtUpdate.AcceptsReturn = True
        Me.txtUpdate.BackColor = System.Drawing.Color.Gold
        Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUpdate.Location = New System.Drawing.Point(108, 95)
        Me.txtUpdate.MaxLength = 0
        Me.txtUpdate.Name = "txtUpdate"
        Me.txtUpdate.ReadOnly = True
        Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
        Me.txtUpdate.TabIndex = 7
        Me.txtUpdate.Text = "Update"
        Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtResponseDays
        '
        Me.txtResponseDays.BackColor = System.Drawing.Color.Gold
        Me.txtResponseDays.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtResponseDays.Location = New System.Drawing.Point(195, 142)
        Me.txtResponseDays.MaxLength = 3
        Me.txtResponseDays.Name = "txtResponseDays"
        Me.txtResponseDays.Size = New System.Drawing.Size(81, 29)
        Me.txtResponseDays.TabIndex = 3
        Me.txtResponseDays.Text = " "
        '
        'lblResponseDays
        '
        Me.lblResponseDays.BackColor = System.Drawing.Color.Silver
        Me.lblResponseDays.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblResponseDays.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblResponseDays.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResponseDays.Location = New System.Drawing.Point(11, 142)
        Me.lblResponseDays.Name = "lblResponseDays"
        Me.lblResponseDays.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblResponseDays.Size = New System.Drawing.Size(178, 29)
        Me.lblResponseDays.TabIndex = 725
        Me.lblResponseDays.Text = "Response Days:"
        Me.lblResponseDays.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUser
        '
        Me.lblUser.BackColor = System.Drawing.Color.Silver
        Me.lblUser.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUser.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUser.Location = New System.Drawing.Point(195, 12)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUser.Size = New System.Drawing.Size(118, 29)
        Me.lblUser.TabIndex = 727
        Me.lblUser.Text = "User:"
        Me.lblUser.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(12, 525)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(760, 29)
        Me.txtMessage.TabIndex = 728
        '
        'txtUserName
        '
        Me.txtUserName.BackColor = System.Drawing.Color.Gray
        Me.txtUserName.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserName.Location = New System.Drawing.Point(319, 12)
        Me.txtUserName.MaxLength = 100
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.ReadOnly = True
        Me.txtUserName.Size = New System.Drawing.Size(453, 29)
        Me.txtUserName.TabIndex = 729
        '
        'txtSpeechVolume
        '
        Me.txtSpeechVolume.BackColor = System.Drawing.Color.Gold
        Me.txtSpeechVolume.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtSpeechVolume.Location = New System.Drawing.Point(196, 227)
        Me.txtSpeechVolume.MaxLength = 3
        Me.txtSpeechVolume.Name = "txtSpeechVolume"
        Me.txtSpeechVolume.Size = New System.Drawing.Size(81, 29)
        Me.txtSpeechVolume.TabIndex = 5
        Me.txtSpeechVolume.Text = " "
        '
        'lblSpeechVolume
        '
        Me.lblSpeechVolume.BackColor = System.Drawing.Color.Silver
        Me.lblSpeechVolume.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSpeechVolume.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblSpeechVolume.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSpeechVolume.Location = New System.Drawing.Point(12, 227)
        Me.lblSpeechVolume.Name = "lblSpeechVolume"
        Me.lblSpeechVolume.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSpeechVolume.Size = New System.Drawing.Size(178, 29)
        Me.lblSpeechVolume.TabIndex = 731
        Me.lblSpeechVolume.Text = "Speech volume:"
        Me.lblSpeechVolume.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSpeechRate
        '
        Me.txtSpeechRate.BackColor = System.Drawing.Color.Gold
        Me.txtSpeechRate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtSpeechRate.Location = New System.Drawing.Point(196, 185)
        Me.txtSpeechRate.MaxLength = 3
        Me.txtSpeechRate.Name = "txtSpeechRate"
        Me.txtSpeechRate.Size = New System.Drawing.Size(81, 29)
        Me.txtSpeechRate.TabIndex = 4
        Me.txtSpeechRate.Text = " "
        '
        'lblSpeechRate
        '
        Me.lblSpeechRate.BackColor = System.Drawing.Color.Silver
        Me.lblSpeechRate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSpeechRate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblSpeechRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSpeechRate.Location = New System.Drawing.Point(12, 185)
        Me.lblSpeechRate.Name = "lblSpeechRate"
        Me.lblSpeechRate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSpeechRate.Size = New System.Drawing.Size(178, 28)
        Me.lblSpeechRate.TabIndex = 733
        Me.lblSpeechRate.Text = "Speech rate:"
        Me.lblSpeechRate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSpeechVoice
        '
        Me.lblSpeechVoice.BackColor = System.Drawing.Color.Silver
        Me.lblSpeechVoice.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSpeechVoice.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblSpeechVoice.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSpeechVoice.Location = New System.Drawing.Point(12, 270)
        Me.lblSpeechVoice.Name = "lblSpeechVoice"
        Me.lblSpeechVoice.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSpeechVoice.Size = New System.Drawing.Size(178, 29)
        Me.lblSpeechVoice.TabIndex = 734
        Me.lblSpeechVoice.Text = "Speech voice:"
        Me.lblSpeechVoice.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lstVoices
        '
        Me.lstVoices.BackColor = System.Drawing.Color.Gold
        Me.lstVoices.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstVoices.FormattingEnabled = True
        Me.lstVoices.ItemHeight = 22
        Me.lstVoices.Location = New System.Drawing.Point(196, 307)
        Me.lstVoices.Name = "lstVoices"
        Me.lstVoices.Size = New System.Drawing.Size(413, 202)
        Me.lstVoices.TabIndex = 6
        '
        'txtSpeechVoice
        '
        Me.txtSpeechVoice.BackColor = System.Drawing.Color.Gray
        Me.txtSpeechVoice.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpeechVoice.Location = New System.Drawing.Point(195, 270)
        Me.txtSpeechVoice.MaxLength = 100
        Me.txtSpeechVoice.Name = "txtSpeechVoice"
        Me.txtSpeechVoice.ReadOnly = True
        Me.txtSpeechVoice.Size = New System.Drawing.Size(414, 29)
        Me.txtSpeechVoice.TabIndex = 736
        '
        'txtStudentID
        '
        Me.txtStudentID.BackColor = System.Drawing.Color.Gold
        Me.txtStudentID.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtStudentID.Location = New System.Drawing.Point(319, 55)
        Me.txtStudentID.MaxLength = 7
        Me.txtStudentID.Name = "txtStudentID"
        Me.txtStudentID.Size = New System.Drawing.Size(81, 29)
        Me.txtStudentID.TabIndex = 1
        Me.txtStudentID.Text = " "
        '
        'lblStudentID
        '
        Me.lblStudentID.BackColor = System.Drawing.Color.Silver
        Me.lblStudentID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStudentID.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblStudentID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStudentID.Location = New System.Drawing.Point(195, 55)
        Me.lblStudentID.Name = "lblStudentID"
        Me.lblStudentID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStudentID.Size = New System.Drawing.Size(118, 29)
        Me.lblStudentID.TabIndex = 738
        Me.lblStudentID.Text = "Student ID:"
        Me.lblStudentID.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtStudentName
        '
        Me.txtStudentName.BackColor = System.Drawing.Color.Gold
        Me.txtStudentName.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtStudentName.Location = New System.Drawing.Point(319, 95)
        Me.txtStudentName.MaxLength = 60
        Me.txtStudentName.Name = "txtStudentName"
        Me.txtStudentName.Size = New System.Drawing.Size(453, 29)
        Me.txtStudentName.TabIndex = 2
        Me.txtStudentName.Text = " "
        '
        'lblStudentName
        '
        Me.lblStudentName.BackColor = System.Drawing.Color.Silver
        Me.lblStudentName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStudentName.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblStudentName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStudentName.Location = New System.Drawing.Point(195, 95)
        Me.lblStudentName.Name = "lblStudentName"
        Me.lblStudentName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStudentName.Size = New System.Drawing.Size(118, 29)
        Me.lblStudentName.TabIndex = 740
        Me.lblStudentName.Text = "Student Name:"
        Me.lblStudentName.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmIMSH054
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.txtStudentName)
        Me.Controls.Add(Me.lblStudentName)
        Me.Controls.Add(Me.txtStudentID)
        Me.Controls.Add(Me.lblStudentID)
        Me.Controls.Add(Me.txtSpeechVoice)
        Me.Controls.Add(Me.lstVoices)
        Me.Controls.Add(Me.lblSpeechVoice)
        Me.Controls.Add(Me.txtSpeechRate)
        Me.Controls.Add(Me.lblSpeechRate)
        Me.Controls.Add(Me.txtSpeechVolume)
        Me.Controls.Add(Me.lblSpeechVolume)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.lblUser)
        Me.Controls.Add(Me.txtResponseDays)
        Me.Controls.Add(Me.lblResponseDays)
        Me.Controls.Add(Me.picUpdate)
        Me.Controls.Add(Me.txtUpdate)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH054"
        Me.Text = "HERON - Update User Preferences"
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Public WithEvents picUpdate As System.Windows.Forms.PictureBox
    Public WithEvents txtUpdate As System.Windows.Forms.TextBox
    Friend WithEvents txtResponseDays As System.Windows.Forms.TextBox
    Public WithEvents lblResponseDays As System.Windows.Forms.Label
    Public WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents txtSpeechVolume As System.Windows.Forms.TextBox
    Public WithEvents lblSpeechVolume As System.Windows.Forms.Label
    Friend WithEvents txtSpeechRate As System.Windows.Forms.TextBox
    Public WithEvents lblSpeechRate As System.Windows.Forms.Label
    Public WithEvents lblSpeechVoice As System.Windows.Forms.Label
    Friend WithEvents lstVoices As System.Windows.Forms.ListBox
    Friend WithEvents txtSpeechVoice As System.Windows.Forms.TextBox
    Friend WithEvents txtStudentID As System.Windows.Forms.TextBox
    Public WithEvents lblStudentID As System.Windows.Forms.Label
    Friend WithEvents txtStudentName As System.Windows.Forms.TextBox
    Public WithEvents lblStudentName As System.Windows.Forms.Label
End Class
