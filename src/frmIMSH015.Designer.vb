<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH015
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
    Public WithEvents lblDuration As System.Windows.Forms.Label
    Public WithEvents picUpdate As System.Windows.Forms.PictureBox
    Public WithEvents txtUpdate As System.Windows.Forms.TextBox
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Friend WithEvents lstCookingMethods As System.Windows.Forms.ListBox
    Public WithEvents lblCookingMethods As System.Windows.Forms.Label
    Friend WithEvents txtCookTime As System.Windows.Forms.TextBox
    Friend WithEvents txtCookDate As System.Windows.Forms.TextBox
    Public WithEvents lblCooked As System.Windows.Forms.Label
    Friend WithEvents txtCooking As System.Windows.Forms.TextBox
    Public WithEvents lblCooking As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents txtDuration As System.Windows.Forms.TextBox
    Friend WithEvents lstNutrients As System.Windows.Forms.ListView
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Public WithEvents lblNotes As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH015))
        Me.lblDuration = New System.Windows.Forms.Label()
        Me.picUpdate = New System.Windows.Forms.PictureBox()
        Me.txtUpdate = New System.Windows.Forms.TextBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.lstCookingMethods = New System.Windows.Forms.ListBox()
        Me.lblCookingMethods = New System.Windows.Forms.Label()
        Me.txtCookTime = New System.Windows.Forms.TextBox()
        Me.txtCookDate = New System.Windows.Forms.TextBox()
        Me.lblCooked = New System.Windows.Forms.Label()
        Me.txtCooking = New System.Windows.Forms.TextBox()
        Me.lblCooking = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtDuration = New System.Windows.Forms.TextBox()
        Me.lstNutrients = New System.Windows.Forms.ListView()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.lblNotes = New System.Windows.Forms.Label()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDuration
        '
        Me.lblDuration.BackColor = System.Drawing.Color.White
        Me.lblDuration.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDuration.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDuration.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDuration.Location = New System.Drawing.Point(289, 446)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDuration.Size = New System.Drawing.Size(104, 29)
        Me.lblDuration.TabIndex = 661
        Me.lblDuration.Text = "Duration:"
        Me.lblDuration.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'picUpdate
        '
        Me.picUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.picUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.picUpdate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picUpdate.Image = CType(resources.GetObject("picUpdate.Image"), System.Drawing.Image)
        Me.picUpdate.Location = New System.Drawing.Point(114, 12)
        Me.picUpdate.Name = "picUpdate"
        Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picUpdate.Size = New System.Drawing.Size(81, 81)
        Me.picUpdate.TabIndex = 659
        Me.picUpdate.TabStop = False
        '
        'txtUpdate
        '
        Me.txtUpdate.AcceptsReturn = True
        Me.txtUpdate.BackColor = System.Drawing.Color.Gold
        Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUpdate.Location = New System.Drawing.Point(114, 96)
        Me.txtUpdate.MaxLength = 0
        Me.txtUpdate.Name = "txtUpdate"
        Me.txtUpdate.ReadOnly = True
        Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
        Me.txtUpdate.TabIndex = 7
        Me.txtUpdate.Text = "Update"
        Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(12, 96)
        Me.txtMenu.Name = "txtMenu"
        Me.txtMenu.ReadOnly = True
        Me.txtMenu.Size = New System.Drawing.Size(81, 29)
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
        Me.picMenu.TabIndex = 658
        Me.picMenu.TabStop = False
        '
        'lstCookingMethods
        '
        Me.lstCookingMethods.BackColor = System.Drawing.Color.Gold
        Me.lstCookingMethods.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstCookingMethods.FormattingEnabled = True
        Me.lstCookingMethods.ItemHeight = 22
        Me.lstCookingMethods.Location = New System.Drawing.Point(594, 58)
        Me.lstCookingMethods.Name = "lstCookingMethods"
        Me.lstCookingMethods.Size = New System.Drawing.Size(178, 202)
        Me.lstCookingMethods.TabIndex = 5
        '
        'lblCookingMethods
        '
        Me.lblCookingMethods.BackColor = System.Drawing.Color.White
        Me.lblCookingMethods.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCookingMethods.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCookingMethods.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCookingMethods.Location = New System.Drawing.Point(594, 16)
        Me.lblCookingMethods.Name = "lblCookingMethods"
        Me.lblCookingMethods.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCookingMethods.Size = New System.Drawing.Size(178, 33)
        Me.lblCookingMethods.TabIndex = 663
        Me.lblCookingMethods.Text = "Cooking Methods:"
        Me.lblCookingMethods.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCookTime
        '
        Me.txtCookTime.BackColor = System.Drawing.Color.Gold
        Me.txtCookTime.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtCookTime.Location = New System.Drawing.Point(222, 446)
        Me.txtCookTime.MaxLength = 5
        Me.txtCookTime.Name = "txtCookTime"
        Me.txtCookTime.Size = New System.Drawing.Size(61, 29)
        Me.txtCookTime.TabIndex = 3
        '
        'txtCookDate
        '
        Me.txtCookDate.BackColor = System.Drawing.Color.Gold
        Me.txtCookDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtCookDate.Location = New System.Drawing.Point(108, 446)
        Me.txtCookDate.MaxLength = 10
        Me.txtCookDate.Name = "txtCookDate"
        Me.txtCookDate.Size = New System.Drawing.Size(108, 29)
        Me.txtCookDate.TabIndex = 2
        '
        'lblCooked
        '
        Me.lblCooked.BackColor = System.Drawing.Color.White
        Me.lblCooked.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCooked.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCooked.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCooked.Location = New System.Drawing.Point(12, 446)
        Me.lblCooked.Name = "lblCooked"
        Me.lblCooked.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCooked.Size = New System.Drawing.Size(90, 29)
        Me.lblCooked.TabIndex = 665
        Me.lblCooked.Text = "Cooked:"
        Me.lblCooked.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCooking
        '
        Me.txtCooking.BackColor = System.Drawing.Color.Gray
        Me.txtCooking.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtCooking.Location = New System.Drawing.Point(594, 446)
        Me.txtCooking.MaxLength = 100
        Me.txtCooking.Name = "txtCooking"
        Me.txtCooking.ReadOnly = True
        Me.txtCooking.Size = New System.Drawing.Size(175, 29)
        Me.txtCooking.TabIndex = 669
        '
        'lblCooking
        '
        Me.lblCooking.BackColor = System.Drawing.Color.White
        Me.lblCooking.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCooking.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCooking.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCooking.Location = New System.Drawing.Point(487, 446)
        Me.lblCooking.Name = "lblCooking"
        Me.lblCooking.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCooking.Size = New System.Drawing.Size(101, 29)
        Me.lblCooking.TabIndex = 668
        Me.lblCooking.Text = "Cooking:"
        Me.lblCooking.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        Me.txtMessage.TabIndex = 679
        '
        'txtDuration
        '
        Me.txtDuration.BackColor = System.Drawing.Color.Gold
        Me.txtDuration.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtDuration.Location = New System.Drawing.Point(399, 446)
        Me.txtDuration.MaxLength = 4
        Me.txtDuration.Name = "txtDuration"
        Me.txtDuration.Size = New System.Drawing.Size(61, 29)
        Me.txtDuration.TabIndex = 4
        '
        'lstNutrients
        '
        Me.lstNutrients.BackColor = System.Drawing.Color.Gold
        Me.lstNutrients.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstNutrients.GridLines = True
        Me.lstNutrients.HideSelection = False
        Me.lstNutrients.Location = New System.Drawing.Point(12, 135)
        Me.lstNutrients.Name = "lstNutrients"
        Me.lstNutrients.Size = New System.Drawing.Size(576, 306)
        Me.lstNutrients.TabIndex = 1
        Me.lstNutrients.UseCompatibleStateImageBehavior = False
        Me.lstNutrients.View = System.Windows.Forms.View.Details
        '
        'txtNotes
        '
        Me.txtNotes.BackColor = System.Drawing.Color.Gold
        Me.txtNotes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtNotes.Location = New System.Drawing.Point(108, 484)
        Me.txtNotes.MaxLength = 60
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(661, 29)
        Me.txtNotes.TabIndex = 6
        '
        'lblNotes
        '
        Me.lblNotes.BackColor = System.Drawing.Color.White
        Me.lblNotes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNotes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNotes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNotes.Location = New System.Drawing.Point(12, 484)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNotes.Size = New System.Drawing.Size(90, 33)
        Me.lblNotes.TabIndex = 681
        Me.lblNotes.Text = "Notes:"
        Me.lblNotes.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmIMSH015
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.lblNotes)
        Me.Controls.Add(Me.lstNutrients)
        Me.Controls.Add(Me.txtDuration)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtCooking)
        Me.Controls.Add(Me.lblCooking)
        Me.Controls.Add(Me.txtCookTime)
        Me.Controls.Add(Me.txtCookDate)
        Me.Controls.Add(Me.lblCooked)
        Me.Controls.Add(Me.lstCookingMethods)
        Me.Controls.Add(Me.lblCookingMethods)
        Me.Controls.Add(Me.lblDuration)
        Me.Controls.Add(Me.picUpdate)
        Me.Controls.Add(Me.txtUpdate)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH015"
        Me.Text = "HERON - Cook Prepared Nutrients"
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
#End Region 
End Class
