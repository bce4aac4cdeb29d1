<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmIMSH046
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing _
					AndAlso components IsNot Nothing _
					Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents picAdd As System.Windows.Forms.PictureBox
	Public WithEvents txtAdd As System.Windows.Forms.TextBox
	Friend WithEvents txtMenu As System.Windows.Forms.TextBox
	Friend WithEvents picMenu As System.Windows.Forms.PictureBox
	Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	Friend WithEvents txtDiaryTime As System.Windows.Forms.TextBox
	Friend WithEvents txtDiaryDate As System.Windows.Forms.TextBox
	Public WithEvents lblDiaryDate As Label
	Public WithEvents lblDiaryTime As Label
	Friend WithEvents txt01 As TextBox
    Friend WithEvents txt03 As TextBox
    Friend WithEvents txt02 As TextBox
    Public WithEvents txtType As TextBox
    Friend WithEvents lstTypes As ListBox
    Public WithEvents lblDiaryEntryType As Label
    Public WithEvents lblDiaryText As Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH046))
        Me.picAdd = New System.Windows.Forms.PictureBox()
        Me.txtAdd = New System.Windows.Forms.TextBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtDiaryTime = New System.Windows.Forms.TextBox()
        Me.txtDiaryDate = New System.Windows.Forms.TextBox()
        Me.lblDiaryDate = New System.Windows.Forms.Label()
        Me.lblDiaryTime = New System.Windows.Forms.Label()
        Me.txt01 = New System.Windows.Forms.TextBox()
        Me.txt03 = New System.Windows.Forms.TextBox()
        Me.txt02 = New System.Windows.Forms.TextBox()
        Me.txtType = New System.Windows.Forms.TextBox()
        Me.lstTypes = New System.Windows.Forms.ListBox()
        Me.lblDiaryEntryType = New System.Windows.Forms.Label()
        Me.lblDiaryText = New System.Windows.Forms.Label()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picAdd
        '
        Me.picAdd.BackColor = System.Drawing.SystemColors.Control
        Me.picAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.picAdd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picAdd.Image = CType(resources.GetObject("picAdd.Image"), System.Drawing.Image)
        Me.picAdd.Location = New System.Drawing.Point(691, 399)
        Me.picAdd.Name = "picAdd"
        Me.picAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picAdd.Size = New System.Drawing.Size(81, 81)
        Me.picAdd.TabIndex = 614
        Me.picAdd.TabStop = False
        '
        'txtAdd
        '
        Me.txtAdd.AcceptsReturn = True
        Me.txtAdd.BackColor = System.Drawing.Color.Gold
        Me.txtAdd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAdd.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtAdd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdd.Location = New System.Drawing.Point(690, 486)
        Me.txtAdd.MaxLength = 0
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAdd.Size = New System.Drawing.Size(81, 29)
        Me.txtAdd.TabIndex = 7
        Me.txtAdd.Text = "Add"
        Me.txtAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.picMenu.TabIndex = 613
        Me.picMenu.TabStop = False
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(11, 527)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(761, 29)
        Me.txtMessage.TabIndex = 615
        '
        'txtDiaryTime
        '
        Me.txtDiaryTime.BackColor = System.Drawing.Color.Gold
        Me.txtDiaryTime.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtDiaryTime.Location = New System.Drawing.Point(230, 59)
        Me.txtDiaryTime.MaxLength = 5
        Me.txtDiaryTime.Name = "txtDiaryTime"
        Me.txtDiaryTime.Size = New System.Drawing.Size(61, 29)
        Me.txtDiaryTime.TabIndex = 2
        '
        'txtDiaryDate
        '
        Me.txtDiaryDate.BackColor = System.Drawing.Color.Gold
        Me.txtDiaryDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtDiaryDate.Location = New System.Drawing.Point(230, 11)
        Me.txtDiaryDate.MaxLength = 10
        Me.txtDiaryDate.Name = "txtDiaryDate"
        Me.txtDiaryDate.Size = New System.Drawing.Size(108, 29)
        Me.txtDiaryDate.TabIndex = 1
        '
        'lblDiaryDate
        '
        Me.lblDiaryDate.BackColor = System.Drawing.Color.White
        Me.lblDiaryDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiaryDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDiaryDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiaryDate.Location = New System.Drawing.Point(98, 11)
        Me.lblDiaryDate.Name = "lblDiaryDate"
        Me.lblDiaryDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiaryDate.Size = New System.Drawing.Size(126, 33)
        Me.lblDiaryDate.TabIndex = 627
        Me.lblDiaryDate.Text = "Diary Date:"
        Me.lblDiaryDate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDiaryTime
        '
        Me.lblDiaryTime.BackColor = System.Drawing.Color.White
        Me.lblDiaryTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiaryTime.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDiaryTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiaryTime.Location = New System.Drawing.Point(98, 59)
        Me.lblDiaryTime.Name = "lblDiaryTime"
        Me.lblDiaryTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiaryTime.Size = New System.Drawing.Size(126, 33)
        Me.lblDiaryTime.TabIndex = 628
        Me.lblDiaryTime.Text = "Diary Time:"
        Me.lblDiaryTime.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt01
        '
        Me.txt01.BackColor = System.Drawing.Color.Gold
        Me.txt01.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txt01.Location = New System.Drawing.Point(12, 226)
        Me.txt01.MaxLength = 80
        Me.txt01.Name = "txt01"
        Me.txt01.Size = New System.Drawing.Size(760, 29)
        Me.txt01.TabIndex = 4
        '
        'txt03
        '
        Me.txt03.BackColor = System.Drawing.Color.Gold
        Me.txt03.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txt03.Location = New System.Drawing.Point(12, 304)
        Me.txt03.MaxLength = 80
        Me.txt03.Name = "txt03"
        Me.txt03.Size = New System.Drawing.Size(760, 29)
        Me.txt03.TabIndex = 6
        '
        'txt02
        '
        Me.txt02.BackColor = System.Drawing.Color.Gold
        Me.txt02.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txt02.Location = New System.Drawing.Point(12, 265)
        Me.txt02.MaxLength = 80
        Me.txt02.Name = "txt02"
        Me.txt02.Size = New System.Drawing.Size(760, 29)
        Me.txt02.TabIndex = 5
        '
        'txtType
        '
        Me.txtType.AcceptsReturn = True
        Me.txtType.BackColor = System.Drawing.Color.Gray
        Me.txtType.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtType.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtType.Location = New System.Drawing.Point(537, 11)
        Me.txtType.MaxLength = 0
        Me.txtType.Name = "txtType"
        Me.txtType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtType.Size = New System.Drawing.Size(235, 29)
        Me.txtType.TabIndex = 642
        Me.txtType.Text = " "
        '
        'lstTypes
        '
        Me.lstTypes.BackColor = System.Drawing.Color.Gold
        Me.lstTypes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstTypes.FormattingEnabled = True
        Me.lstTypes.ItemHeight = 22
        Me.lstTypes.Location = New System.Drawing.Point(537, 50)
        Me.lstTypes.Name = "lstTypes"
        Me.lstTypes.Size = New System.Drawing.Size(234, 158)
        Me.lstTypes.TabIndex = 3
        '
        'lblDiaryEntryType
        '
        Me.lblDiaryEntryType.BackColor = System.Drawing.Color.White
        Me.lblDiaryEntryType.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiaryEntryType.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDiaryEntryType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiaryEntryType.Location = New System.Drawing.Point(349, 11)
        Me.lblDiaryEntryType.Name = "lblDiaryEntryType"
        Me.lblDiaryEntryType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiaryEntryType.Size = New System.Drawing.Size(182, 33)
        Me.lblDiaryEntryType.TabIndex = 641
        Me.lblDiaryEntryType.Text = "Diary Entry Type:"
        Me.lblDiaryEntryType.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDiaryText
        '
        Me.lblDiaryText.BackColor = System.Drawing.Color.White
        Me.lblDiaryText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiaryText.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDiaryText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiaryText.Location = New System.Drawing.Point(12, 190)
        Me.lblDiaryText.Name = "lblDiaryText"
        Me.lblDiaryText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiaryText.Size = New System.Drawing.Size(126, 33)
        Me.lblDiaryText.TabIndex = 643
        Me.lblDiaryText.Text = "Diary Text:"
        Me.lblDiaryText.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmIMSH046
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.lblDiaryText)
        Me.Controls.Add(Me.txtType)
        Me.Controls.Add(Me.lstTypes)
        Me.Controls.Add(Me.lblDiaryEntryType)
        Me.Controls.Add(Me.txt02)
        Me.Controls.Add(Me.txt03)
        Me.Controls.Add(Me.txt01)
        Me.Controls.Add(Me.lblDiaryTime)
        Me.Controls.Add(Me.txtDiaryTime)
        Me.Controls.Add(Me.txtDiaryDate)
        Me.Controls.Add(Me.lblDiaryDate)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.picAdd)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH046"
        Me.Text = "HERON - Quick Diary Entry"
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
