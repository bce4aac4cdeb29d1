<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH032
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
	Public WithEvents lblResponse As System.Windows.Forms.Label
	Friend WithEvents txtPrior As System.Windows.Forms.TextBox
	Friend WithEvents picPrior As System.Windows.Forms.PictureBox
	Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	Friend WithEvents txtMenu As System.Windows.Forms.TextBox
	Friend WithEvents picMenu As System.Windows.Forms.PictureBox
	Friend WithEvents chkFilter As System.Windows.Forms.CheckBox
	Friend WithEvents lstResponses As System.Windows.Forms.ListBox
	Friend WithEvents lstEvents As System.Windows.Forms.ListView
	Friend WithEvents txtNotes As System.Windows.Forms.TextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH032))
		Me.lblResponse = New System.Windows.Forms.Label()
		Me.txtPrior = New System.Windows.Forms.TextBox()
		Me.picPrior = New System.Windows.Forms.PictureBox()
		Me.txtMessage = New System.Windows.Forms.TextBox()
		Me.txtMenu = New System.Windows.Forms.TextBox()
		Me.picMenu = New System.Windows.Forms.PictureBox()
		Me.chkFilter = New System.Windows.Forms.CheckBox()
		Me.lstResponses = New System.Windows.Forms.ListBox()
		Me.lstEvents = New System.Windows.Forms.ListView()
		Me.txtNotes = New System.Windows.Forms.TextBox()
		Me.picUpdate = New System.Windows.Forms.PictureBox()
		Me.txtUpdate = New System.Windows.Forms.TextBox()
		Me.picDelete = New System.Windows.Forms.PictureBox()
		Me.txtDelete = New System.Windows.Forms.TextBox()
		Me.picExport = New System.Windows.Forms.PictureBox()
		Me.txtExport = New System.Windows.Forms.TextBox()
		Me.lblFrom = New System.Windows.Forms.Label()
		Me.lblTo = New System.Windows.Forms.Label()
		Me.txtFromDate = New System.Windows.Forms.TextBox()
		Me.txtToDate = New System.Windows.Forms.TextBox()
		CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picDelete, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picExport, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'lblResponse
		'
		Me.lblResponse.BackColor = System.Drawing.Color.Silver
		Me.lblResponse.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblResponse.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lblResponse.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblResponse.Location = New System.Drawing.Point(550, 47)
		Me.lblResponse.Name = "lblResponse"
		Me.lblResponse.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblResponse.Size = New System.Drawing.Size(102, 29)
		Me.lblResponse.TabIndex = 714
		Me.lblResponse.Text = "Response:"
		Me.lblResponse.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'txtPrior
		'
		Me.txtPrior.BackColor = System.Drawing.Color.Gold
		Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtPrior.Location = New System.Drawing.Point(111, 94)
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
		Me.picPrior.Location = New System.Drawing.Point(111, 12)
		Me.picPrior.Name = "picPrior"
		Me.picPrior.Size = New System.Drawing.Size(80, 80)
		Me.picPrior.TabIndex = 713
		Me.picPrior.TabStop = False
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
		Me.txtMessage.TabIndex = 712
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
		Me.picMenu.TabIndex = 710
		Me.picMenu.TabStop = False
		'
		'chkFilter
		'
		Me.chkFilter.BackColor = System.Drawing.Color.Gold
		Me.chkFilter.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.chkFilter.Location = New System.Drawing.Point(550, 12)
		Me.chkFilter.Name = "chkFilter"
		Me.chkFilter.Size = New System.Drawing.Size(222, 32)
		Me.chkFilter.TabIndex = 2
		Me.chkFilter.Text = "Filter By Response"
		Me.chkFilter.UseVisualStyleBackColor = False
		'
		'lstResponses
		'
		Me.lstResponses.BackColor = System.Drawing.Color.Gold
		Me.lstResponses.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lstResponses.FormattingEnabled = True
		Me.lstResponses.ItemHeight = 22
		Me.lstResponses.Location = New System.Drawing.Point(550, 90)
		Me.lstResponses.Name = "lstResponses"
		Me.lstResponses.Size = New System.Drawing.Size(222, 378)
		Me.lstResponses.TabIndex = 3
		'
		'lstEvents
		'
		Me.lstEvents.BackColor = System.Drawing.Color.Gold
		Me.lstEvents.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lstEvents.GridLines = True
		Me.lstEvents.HideSelection = False
		Me.lstEvents.Location = New System.Drawing.Point(12, 169)
		Me.lstEvents.Name = "lstEvents"
		Me.lstEvents.Size = New System.Drawing.Size(532, 315)
		Me.lstEvents.TabIndex = 4
		Me.lstEvents.UseCompatibleStateImageBehavior = False
		Me.lstEvents.View = System.Windows.Forms.View.Details
		'
		'txtNotes
		'
		Me.txtNotes.BackColor = System.Drawing.Color.Gray
		Me.txtNotes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtNotes.Location = New System.Drawing.Point(12, 490)
		Me.txtNotes.MaxLength = 100
		Me.txtNotes.Name = "txtNotes"
		Me.txtNotes.ReadOnly = True
		Me.txtNotes.Size = New System.Drawing.Size(760, 29)
		Me.txtNotes.TabIndex = 715
		'
		'picUpdate
		'
		Me.picUpdate.BackColor = System.Drawing.SystemColors.Control
		Me.picUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Default
		Me.picUpdate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picUpdate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picUpdate.Image = CType(resources.GetObject("picUpdate.Image"), System.Drawing.Image)
		Me.picUpdate.Location = New System.Drawing.Point(313, 12)
		Me.picUpdate.Name = "picUpdate"
		Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picUpdate.Size = New System.Drawing.Size(81, 81)
		Me.picUpdate.TabIndex = 719
		Me.picUpdate.TabStop = False
		'
		'txtUpdate
		'
		Me.txtUpdate.AcceptsReturn = True
		Me.txtUpdate.BackColor = System.Drawing.Color.Gold
		Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUpdate.Location = New System.Drawing.Point(313, 95)
		Me.txtUpdate.MaxLength = 0
		Me.txtUpdate.Name = "txtUpdate"
		Me.txtUpdate.ReadOnly = True
		Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
		Me.txtUpdate.TabIndex = 6
		Me.txtUpdate.Text = "Update"
		Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'picDelete
		'
		Me.picDelete.BackColor = System.Drawing.SystemColors.Control
		Me.picDelete.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picDelete.Cursor = System.Windows.Forms.Cursors.Default
		Me.picDelete.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picDelete.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picDelete.Image = CType(resources.GetObject("picDelete.Image"), System.Drawing.Image)
		Me.picDelete.Location = New System.Drawing.Point(212, 11)
		Me.picDelete.Name = "picDelete"
		Me.picDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picDelete.Size = New System.Drawing.Size(81, 81)
		Me.picDelete.TabIndex = 718
		Me.picDelete.TabStop = False
		'
		'txtDelete
		'
		Me.txtDelete.AcceptsReturn = True
		Me.txtDelete.BackColor = System.Drawing.Color.Gold
		Me.txtDelete.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDelete.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtDelete.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDelete.Location = New System.Drawing.Point(212, 95)
		Me.txtDelete.MaxLength = 0
		Me.txtDelete.Name = "txtDelete"
		Me.txtDelete.ReadOnly = True
		Me.txtDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDelete.Size = New System.Drawing.Size(81, 29)
		Me.txtDelete.TabIndex = 5
		Me.txtDelete.Text = "Delete"
		Me.txtDelete.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'picExport
		'
		Me.picExport.BackColor = System.Drawing.SystemColors.Control
		Me.picExport.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picExport.Cursor = System.Windows.Forms.Cursors.Default
		Me.picExport.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picExport.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picExport.Image = CType(resources.GetObject("picExport.Image"), System.Drawing.Image)
		Me.picExport.Location = New System.Drawing.Point(410, 12)
		Me.picExport.Name = "picExport"
		Me.picExport.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picExport.Size = New System.Drawing.Size(81, 81)
		Me.picExport.TabIndex = 721
		Me.picExport.TabStop = False
		'
		'txtExport
		'
		Me.txtExport.AcceptsReturn = True
		Me.txtExport.BackColor = System.Drawing.Color.Gold
		Me.txtExport.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtExport.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtExport.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtExport.Location = New System.Drawing.Point(410, 95)
		Me.txtExport.MaxLength = 0
		Me.txtExport.Name = "txtExport"
		Me.txtExport.ReadOnly = True
		Me.txtExport.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtExport.Size = New System.Drawing.Size(81, 29)
		Me.txtExport.TabIndex = 7
		Me.txtExport.Text = "Export"
		Me.txtExport.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'lblFrom
		'
		Me.lblFrom.BackColor = System.Drawing.Color.Silver
		Me.lblFrom.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblFrom.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lblFrom.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblFrom.Location = New System.Drawing.Point(12, 131)
		Me.lblFrom.Name = "lblFrom"
		Me.lblFrom.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblFrom.Size = New System.Drawing.Size(80, 29)
		Me.lblFrom.TabIndex = 722
		Me.lblFrom.Text = "From:"
		Me.lblFrom.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblTo
		'
		Me.lblTo.BackColor = System.Drawing.Color.Silver
		Me.lblTo.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTo.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
		Me.lblTo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTo.Location = New System.Drawing.Point(313, 131)
		Me.lblTo.Name = "lblTo"
		Me.lblTo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTo.Size = New System.Drawing.Size(81, 29)
		Me.lblTo.TabIndex = 723
		Me.lblTo.Text = "To:"
		Me.lblTo.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'txtFromDate
		'
		Me.txtFromDate.BackColor = System.Drawing.Color.Gold
		Me.txtFromDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtFromDate.Location = New System.Drawing.Point(111, 131)
		Me.txtFromDate.Name = "txtFromDate"
		Me.txtFromDate.Size = New System.Drawing.Size(152, 29)
		Me.txtFromDate.TabIndex = 8
		Me.txtFromDate.Text = " "
		'
		'txtToDate
		'
		Me.txtToDate.BackColor = System.Drawing.Color.Gold
		Me.txtToDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtToDate.Location = New System.Drawing.Point(410, 131)
		Me.txtToDate.Name = "txtToDate"
		Me.txtToDate.Size = New System.Drawing.Size(134, 29)
		Me.txtToDate.TabIndex = 9
		Me.txtToDate.Text = " "
		'
		'frmIMSH032
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.DarkSlateBlue
		Me.ClientSize = New System.Drawing.Size(784, 562)
		Me.Controls.Add(Me.txtToDate)
		Me.Controls.Add(Me.txtFromDate)
		Me.Controls.Add(Me.lblTo)
		Me.Controls.Add(Me.lblFrom)
		Me.Controls.Add(Me.picExport)
		Me.Controls.Add(Me.txtExport)
		Me.Controls.Add(Me.picUpdate)
		Me.Controls.Add(Me.txtUpdate)
		Me.Controls.Add(Me.picDelete)
		Me.Controls.Add(Me.txtDelete)
		Me.Controls.Add(Me.txtNotes)
		Me.Controls.Add(Me.lstEvents)
		Me.Controls.Add(Me.lstResponses)
		Me.Controls.Add(Me.chkFilter)
		Me.Controls.Add(Me.lblResponse)
		Me.Controls.Add(Me.txtPrior)
		Me.Controls.Add(Me.picPrior)
		Me.Controls.Add(Me.txtMessage)
		Me.Controls.Add(Me.txtMenu)
		Me.Controls.Add(Me.picMenu)
		Me.Name = "frmIMSH032"
		Me.Text = "HERON - View logged events"
		CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picDelete, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picExport, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Public WithEvents picUpdate As PictureBox
    Public WithEvents txtUpdate As TextBox
    Public WithEvents picDelete As PictureBox
    Public WithEvents txtDelete As TextBox
    Public WithEvents picExport As PictureBox
    Public WithEvents txtExport As TextBox
    Public WithEvents lblFrom As Label
    Public WithEvents lblTo As Label
    Friend WithEvents txtFromDate As TextBox
    Friend WithEvents txtToDate As TextBox
#End Region 
End Class
