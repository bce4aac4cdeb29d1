<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH048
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
	Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	Friend WithEvents txtMenu As System.Windows.Forms.TextBox
	Friend WithEvents picMenu As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH048))
		Me.txtMessage = New System.Windows.Forms.TextBox()
		Me.txtMenu = New System.Windows.Forms.TextBox()
		Me.picMenu = New System.Windows.Forms.PictureBox()
		Me.txtEndingDate = New System.Windows.Forms.TextBox()
		Me.txtStartingDate = New System.Windows.Forms.TextBox()
		Me.lblStartingDate = New System.Windows.Forms.Label()
		Me.lblEndingDate = New System.Windows.Forms.Label()
		Me.txtType = New System.Windows.Forms.TextBox()
		Me.lstTypes = New System.Windows.Forms.ListBox()
		Me.lblDiaryEntryType = New System.Windows.Forms.Label()
		Me.lstEntries = New System.Windows.Forms.ListView()
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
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
		Me.txtMessage.Size = New System.Drawing.Size(747, 29)
		Me.txtMessage.TabIndex = 620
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
		Me.picMenu.Location = New System.Drawing.Point(12, 9)
		Me.picMenu.Name = "picMenu"
		Me.picMenu.Size = New System.Drawing.Size(80, 80)
		Me.picMenu.TabIndex = 618
		Me.picMenu.TabStop = False
		'
		'txtEndingDate
		'
		Me.txtEndingDate.BackColor = System.Drawing.Color.Gold
		Me.txtEndingDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtEndingDate.Location = New System.Drawing.Point(248, 48)
		Me.txtEndingDate.MaxLength = 10
		Me.txtEndingDate.Name = "txtEndingDate"
		Me.txtEndingDate.Size = New System.Drawing.Size(108, 29)
		Me.txtEndingDate.TabIndex = 2
		'
		'txtStartingDate
		'
		Me.txtStartingDate.BackColor = System.Drawing.Color.Gold
		Me.txtStartingDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtStartingDate.Location = New System.Drawing.Point(248, 9)
		Me.txtStartingDate.MaxLength = 10
		Me.txtStartingDate.Name = "txtStartingDate"
		Me.txtStartingDate.Size = New System.Drawing.Size(108, 29)
		Me.txtStartingDate.TabIndex = 1
		'
		'lblStartingDate
		'
		Me.lblStartingDate.BackColor = System.Drawing.Color.White
		Me.lblStartingDate.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStartingDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.lblStartingDate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStartingDate.Location = New System.Drawing.Point(104, 9)
		Me.lblStartingDate.Name = "lblStartingDate"
		Me.lblStartingDate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStartingDate.Size = New System.Drawing.Size(138, 33)
		Me.lblStartingDate.TabIndex = 630
		Me.lblStartingDate.Text = "Starting Date:"
		Me.lblStartingDate.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblEndingDate
		'
		Me.lblEndingDate.BackColor = System.Drawing.Color.White
		Me.lblEndingDate.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblEndingDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.lblEndingDate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEndingDate.Location = New System.Drawing.Point(105, 48)
		Me.lblEndingDate.Name = "lblEndingDate"
		Me.lblEndingDate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblEndingDate.Size = New System.Drawing.Size(137, 33)
		Me.lblEndingDate.TabIndex = 629
		Me.lblEndingDate.Text = "Ending Date:"
		Me.lblEndingDate.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'txtType
		'
		Me.txtType.AcceptsReturn = True
		Me.txtType.BackColor = System.Drawing.Color.Gray
		Me.txtType.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtType.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.txtType.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtType.Location = New System.Drawing.Point(550, 9)
		Me.txtType.MaxLength = 0
		Me.txtType.Name = "txtType"
		Me.txtType.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtType.Size = New System.Drawing.Size(209, 29)
		Me.txtType.TabIndex = 639
		Me.txtType.Text = " "
		'
		'lstTypes
		'
		Me.lstTypes.BackColor = System.Drawing.Color.Gold
		Me.lstTypes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lstTypes.FormattingEnabled = True
		Me.lstTypes.ItemHeight = 22
		Me.lstTypes.Location = New System.Drawing.Point(550, 48)
		Me.lstTypes.Name = "lstTypes"
		Me.lstTypes.Size = New System.Drawing.Size(209, 158)
		Me.lstTypes.TabIndex = 3
		'
		'lblDiaryEntryType
		'
		Me.lblDiaryEntryType.BackColor = System.Drawing.Color.White
		Me.lblDiaryEntryType.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDiaryEntryType.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.lblDiaryEntryType.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDiaryEntryType.Location = New System.Drawing.Point(362, 9)
		Me.lblDiaryEntryType.Name = "lblDiaryEntryType"
		Me.lblDiaryEntryType.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDiaryEntryType.Size = New System.Drawing.Size(182, 33)
		Me.lblDiaryEntryType.TabIndex = 638
		Me.lblDiaryEntryType.Text = "Diary Entry Type:"
		Me.lblDiaryEntryType.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lstEntries
		'
		Me.lstEntries.BackColor = System.Drawing.Color.Gold
		Me.lstEntries.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lstEntries.GridLines = True
		Me.lstEntries.HideSelection = False
		Me.lstEntries.Location = New System.Drawing.Point(12, 230)
		Me.lstEntries.Name = "lstEntries"
		Me.lstEntries.Size = New System.Drawing.Size(747, 284)
		Me.lstEntries.TabIndex = 4
		Me.lstEntries.UseCompatibleStateImageBehavior = False
		Me.lstEntries.View = System.Windows.Forms.View.Details
		'
		'frmIMSH048
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.DarkSlateBlue
		Me.ClientSize = New System.Drawing.Size(784, 561)
		Me.Controls.Add(Me.lstEntries)
		Me.Controls.Add(Me.txtType)
		Me.Controls.Add(Me.lstTypes)
		Me.Controls.Add(Me.lblDiaryEntryType)
		Me.Controls.Add(Me.txtEndingDate)
		Me.Controls.Add(Me.txtStartingDate)
		Me.Controls.Add(Me.lblStartingDate)
		Me.Controls.Add(Me.lblEndingDate)
		Me.Controls.Add(Me.txtMessage)
		Me.Controls.Add(Me.txtMenu)
		Me.Controls.Add(Me.picMenu)
		Me.Name = "frmIMSH048"
		Me.Text = "HERON - Summary"
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents txtEndingDate As System.Windows.Forms.TextBox
	Friend WithEvents txtStartingDate As System.Windows.Forms.TextBox
	Public WithEvents lblStartingDate As System.Windows.Forms.Label
	Public WithEvents lblEndingDate As System.Windows.Forms.Label
	Public WithEvents txtType As System.Windows.Forms.TextBox
	Friend WithEvents lstTypes As System.Windows.Forms.ListBox
	Public WithEvents lblDiaryEntryType As System.Windows.Forms.Label
	Friend WithEvents lstEntries As System.Windows.Forms.ListView
#End Region
End Class
