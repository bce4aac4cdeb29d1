<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH028
#Region "Windows Form Designer generated code "
	Public Sub New()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH028))
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.lstResponses = New System.Windows.Forms.ListBox()
        Me.lblResponses = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.txtDate = New System.Windows.Forms.TextBox()
        Me.txtTime = New System.Windows.Forms.TextBox()
        Me.picAdd = New System.Windows.Forms.PictureBox()
        Me.txtAdd = New System.Windows.Forms.TextBox()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.lblNotes = New System.Windows.Forms.Label()
        Me.txtDuration = New System.Windows.Forms.TextBox()
        Me.lblDuration = New System.Windows.Forms.Label()
        Me.lblMinutes = New System.Windows.Forms.Label()
        Me.picView = New System.Windows.Forms.PictureBox()
        Me.txtView = New System.Windows.Forms.TextBox()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(10, 525)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(765, 29)
        Me.txtMessage.TabIndex = 752
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(10, 98)
        Me.txtMenu.Name = "txtMenu"
        Me.txtMenu.ReadOnly = True
        Me.txtMenu.Size = New System.Drawing.Size(80, 33)
        Me.txtMenu.TabIndex = 0
        Me.txtMenu.Text = "Menu"
        Me.txtMenu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picMenu
        '
        Me.picMenu.Image = CType(resources.GetObject("picMenu.Image"), System.Drawing.Image)
        Me.picMenu.Location = New System.Drawing.Point(10, 12)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 751
        Me.picMenu.TabStop = False
        '
        'lstResponses
        '
        Me.lstResponses.BackColor = System.Drawing.Color.Gold
        Me.lstResponses.Font = New System.Drawing.Font("Palatino Linotype", 14.0!)
        Me.lstResponses.FormattingEnabled = True
        Me.lstResponses.ItemHeight = 26
        Me.lstResponses.Location = New System.Drawing.Point(481, 12)
        Me.lstResponses.Name = "lstResponses"
        Me.lstResponses.Size = New System.Drawing.Size(291, 368)
        Me.lstResponses.TabIndex = 6
        '
        'lblResponses
        '
        Me.lblResponses.BackColor = System.Drawing.Color.Silver
        Me.lblResponses.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblResponses.Font = New System.Drawing.Font("Palatino Linotype", 14.0!)
        Me.lblResponses.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResponses.Location = New System.Drawing.Point(368, 12)
        Me.lblResponses.Name = "lblResponses"
        Me.lblResponses.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblResponses.Size = New System.Drawing.Size(107, 33)
        Me.lblResponses.TabIndex = 750
        Me.lblResponses.Text = "Responses:"
        Me.lblResponses.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.Silver
        Me.lblTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTime.Font = New System.Drawing.Font("Palatino Linotype", 14.0!)
        Me.lblTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTime.Location = New System.Drawing.Point(101, 196)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTime.Size = New System.Drawing.Size(110, 33)
        Me.lblTime.TabIndex = 753
        Me.lblTime.Text = "Time:"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.Silver
        Me.lblDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDate.Font = New System.Drawing.Font("Palatino Linotype", 14.0!)
        Me.lblDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDate.Location = New System.Drawing.Point(101, 146)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDate.Size = New System.Drawing.Size(110, 34)
        Me.lblDate.TabIndex = 754
        Me.lblDate.Text = "Date:"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtDate
        '
        Me.txtDate.BackColor = System.Drawing.Color.Gold
        Me.txtDate.Font = New System.Drawing.Font("Palatino Linotype", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtDate.Location = New System.Drawing.Point(217, 146)
        Me.txtDate.MaxLength = 10
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(108, 33)
        Me.txtDate.TabIndex = 3
        '
        'txtTime
        '
        Me.txtTime.BackColor = System.Drawing.Color.Gold
        Me.txtTime.Font = New System.Drawing.Font("Palatino Linotype", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtTime.Location = New System.Drawing.Point(217, 196)
        Me.txtTime.MaxLength = 5
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(108, 33)
        Me.txtTime.TabIndex = 4
        '
        'picAdd
        '
        Me.picAdd.BackColor = System.Drawing.SystemColors.Control
        Me.picAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.picAdd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picAdd.Image = CType(resources.GetObject("picAdd.Image"), System.Drawing.Image)
        Me.picAdd.Location = New System.Drawing.Point(10, 268)
        Me.picAdd.Name = "picAdd"
        Me.picAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picAdd.Size = New System.Drawing.Size(81, 81)
        Me.picAdd.TabIndex = 758
        Me.picAdd.TabStop = False
        '
        'txtAdd
        '
        Me.txtAdd.AcceptsReturn = True
        Me.txtAdd.BackColor = System.Drawing.Color.Gold
        Me.txtAdd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAdd.Font = New System.Drawing.Font("Palatino Linotype", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtAdd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdd.Location = New System.Drawing.Point(10, 353)
        Me.txtAdd.MaxLength = 0
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAdd.Size = New System.Drawing.Size(81, 33)
        Me.txtAdd.TabIndex = 7
        Me.txtAdd.Text = "Add"
        Me.txtAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNotes
        '
        Me.txtNotes.BackColor = System.Drawing.Color.Gold
        Me.txtNotes.Font = New System.Drawing.Font("Palatino Linotype", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtNotes.Location = New System.Drawing.Point(101, 389)
        Me.txtNotes.MaxLength = 255
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(674, 130)
        Me.txtNotes.TabIndex = 5
        '
        'lblNotes
        '
        Me.lblNotes.BackColor = System.Drawing.Color.Silver
        Me.lblNotes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNotes.Font = New System.Drawing.Font("Palatino Linotype", 14.0!)
        Me.lblNotes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNotes.Location = New System.Drawing.Point(10, 389)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNotes.Size = New System.Drawing.Size(81, 29)
        Me.lblNotes.TabIndex = 759
        Me.lblNotes.Text = "Notes:"
        Me.lblNotes.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtDuration
        '
        Me.txtDuration.BackColor = System.Drawing.Color.Gold
        Me.txtDuration.Font = New System.Drawing.Font("Palatino Linotype", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtDuration.Location = New System.Drawing.Point(217, 12)
        Me.txtDuration.MaxLength = 4
        Me.txtDuration.Name = "txtDuration"
        Me.txtDuration.Size = New System.Drawing.Size(53, 33)
        Me.txtDuration.TabIndex = 2
        Me.txtDuration.Text = " "
        '
        'lblDuration
        '
        Me.lblDuration.BackColor = System.Drawing.Color.Silver
        Me.lblDuration.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDuration.Font = New System.Drawing.Font("Palatino Linotype", 14.0!)
        Me.lblDuration.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDuration.Location = New System.Drawing.Point(101, 12)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDuration.Size = New System.Drawing.Size(110, 33)
        Me.lblDuration.TabIndex = 761
        Me.lblDuration.Text = "Duration:"
        Me.lblDuration.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMinutes
        '
        Me.lblMinutes.BackColor = System.Drawing.Color.Silver
        Me.lblMinutes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMinutes.Font = New System.Drawing.Font("Palatino Linotype", 14.0!)
        Me.lblMinutes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMinutes.Location = New System.Drawing.Point(276, 12)
        Me.lblMinutes.Name = "lblMinutes"
        Me.lblMinutes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMinutes.Size = New System.Drawing.Size(79, 33)
        Me.lblMinutes.TabIndex = 762
        Me.lblMinutes.Text = "minutes"
        '
        'picView
        '
        Me.picView.BackColor = System.Drawing.SystemColors.Control
        Me.picView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picView.Cursor = System.Windows.Forms.Cursors.Default
        Me.picView.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picView.Image = CType(resources.GetObject("picView.Image"), System.Drawing.Image)
        Me.picView.Location = New System.Drawing.Point(10, 146)
        Me.picView.Name = "picView"
        Me.picView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picView.Size = New System.Drawing.Size(81, 81)
        Me.picView.TabIndex = 1309
        Me.picView.TabStop = False
        '
        'txtView
        '
        Me.txtView.AcceptsReturn = True
        Me.txtView.BackColor = System.Drawing.Color.Gold
        Me.txtView.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtView.Font = New System.Drawing.Font("Palatino Linotype", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtView.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtView.Location = New System.Drawing.Point(10, 229)
        Me.txtView.MaxLength = 0
        Me.txtView.Name = "txtView"
        Me.txtView.ReadOnly = True
        Me.txtView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtView.Size = New System.Drawing.Size(81, 33)
        Me.txtView.TabIndex = 1
        Me.txtView.Text = "View  "
        Me.txtView.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmIMSH028
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.picView)
        Me.Controls.Add(Me.txtView)
        Me.Controls.Add(Me.lblMinutes)
        Me.Controls.Add(Me.txtDuration)
        Me.Controls.Add(Me.lblDuration)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.lblNotes)
        Me.Controls.Add(Me.picAdd)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.txtTime)
        Me.Controls.Add(Me.txtDate)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Controls.Add(Me.lstResponses)
        Me.Controls.Add(Me.lblResponses)
        Me.Name = "frmIMSH028"
        Me.Text = "HERON - Log Reactions"
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Friend WithEvents lstResponses As System.Windows.Forms.ListBox
    Public WithEvents lblResponses As System.Windows.Forms.Label
    Public WithEvents lblTime As System.Windows.Forms.Label
    Public WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    Friend WithEvents txtTime As System.Windows.Forms.TextBox
    Public WithEvents picAdd As System.Windows.Forms.PictureBox
    Public WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Public WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents txtDuration As System.Windows.Forms.TextBox
    Public WithEvents lblDuration As System.Windows.Forms.Label
    Public WithEvents lblMinutes As System.Windows.Forms.Label
    Public WithEvents picView As System.Windows.Forms.PictureBox
    Public WithEvents txtView As System.Windows.Forms.TextBox
#End Region
End Class
