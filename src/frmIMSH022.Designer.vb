<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH022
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
	Friend WithEvents txtPrior As System.Windows.Forms.TextBox
	Friend WithEvents picPrior As System.Windows.Forms.PictureBox
	Friend WithEvents txtMenu As System.Windows.Forms.TextBox
	Friend WithEvents picMenu As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH022))
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtPrior = New System.Windows.Forms.TextBox()
        Me.picPrior = New System.Windows.Forms.PictureBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.lblMousePresent = New System.Windows.Forms.Label()
        Me.txtMousePresent = New System.Windows.Forms.TextBox()
        Me.lblMouseSpeeds = New System.Windows.Forms.Label()
        Me.lblMilliseconds = New System.Windows.Forms.Label()
        Me.lblPixels = New System.Windows.Forms.Label()
        Me.txtSpeed = New System.Windows.Forms.TextBox()
        Me.txtMouseHoverTime = New System.Windows.Forms.TextBox()
        Me.lblSpeed = New System.Windows.Forms.Label()
        Me.txtWheel = New System.Windows.Forms.TextBox()
        Me.lblWheel = New System.Windows.Forms.Label()
        Me.lblMouseTime = New System.Windows.Forms.Label()
        Me.txtMouseHoverSize = New System.Windows.Forms.TextBox()
        Me.lblMouseHoverSize = New System.Windows.Forms.Label()
        Me.txtButtonsSwapped = New System.Windows.Forms.TextBox()
        Me.lblButtonsSwapped = New System.Windows.Forms.Label()
        Me.txtMouseButtons = New System.Windows.Forms.TextBox()
        Me.lblMouseButtons = New System.Windows.Forms.Label()
        Me.lstMice = New System.Windows.Forms.ListView()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(4, 525)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(768, 29)
        Me.txtMessage.TabIndex = 681
        '
        'txtPrior
        '
        Me.txtPrior.BackColor = System.Drawing.Color.Gold
        Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrior.Location = New System.Drawing.Point(4, 219)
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
        Me.picPrior.Location = New System.Drawing.Point(4, 137)
        Me.picPrior.Name = "picPrior"
        Me.picPrior.Size = New System.Drawing.Size(80, 80)
        Me.picPrior.TabIndex = 680
        Me.picPrior.TabStop = False
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(4, 89)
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
        Me.picMenu.Location = New System.Drawing.Point(4, 6)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 679
        Me.picMenu.TabStop = False
        '
        'lblMousePresent
        '
        Me.lblMousePresent.BackColor = System.Drawing.SystemColors.Control
        Me.lblMousePresent.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMousePresent.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblMousePresent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMousePresent.Location = New System.Drawing.Point(116, 9)
        Me.lblMousePresent.Name = "lblMousePresent"
        Me.lblMousePresent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMousePresent.Size = New System.Drawing.Size(208, 29)
        Me.lblMousePresent.TabIndex = 699
        Me.lblMousePresent.Text = "Mouse Present:"
        Me.lblMousePresent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMousePresent
        '
        Me.txtMousePresent.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtMousePresent.Location = New System.Drawing.Point(330, 9)
        Me.txtMousePresent.Name = "txtMousePresent"
        Me.txtMousePresent.Size = New System.Drawing.Size(63, 29)
        Me.txtMousePresent.TabIndex = 698
        Me.txtMousePresent.Text = " "
        '
        'lblMouseSpeeds
        '
        Me.lblMouseSpeeds.BackColor = System.Drawing.SystemColors.Control
        Me.lblMouseSpeeds.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMouseSpeeds.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblMouseSpeeds.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMouseSpeeds.Location = New System.Drawing.Point(386, 216)
        Me.lblMouseSpeeds.Name = "lblMouseSpeeds"
        Me.lblMouseSpeeds.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMouseSpeeds.Size = New System.Drawing.Size(386, 29)
        Me.lblMouseSpeeds.TabIndex = 697
        Me.lblMouseSpeeds.Text = "mouse speeds range from 1 (slowest) to 20 (fastest)"
        Me.lblMouseSpeeds.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMilliseconds
        '
        Me.lblMilliseconds.BackColor = System.Drawing.SystemColors.Control
        Me.lblMilliseconds.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMilliseconds.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblMilliseconds.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMilliseconds.Location = New System.Drawing.Point(422, 254)
        Me.lblMilliseconds.Name = "lblMilliseconds"
        Me.lblMilliseconds.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMilliseconds.Size = New System.Drawing.Size(115, 29)
        Me.lblMilliseconds.TabIndex = 696
        Me.lblMilliseconds.Text = "milliseconds"
        Me.lblMilliseconds.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPixels
        '
        Me.lblPixels.BackColor = System.Drawing.SystemColors.Control
        Me.lblPixels.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPixels.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblPixels.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPixels.Location = New System.Drawing.Point(712, 173)
        Me.lblPixels.Name = "lblPixels"
        Me.lblPixels.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPixels.Size = New System.Drawing.Size(60, 29)
        Me.lblPixels.TabIndex = 695
        Me.lblPixels.Text = "pixels"
        Me.lblPixels.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSpeed
        '
        Me.txtSpeed.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtSpeed.Location = New System.Drawing.Point(330, 216)
        Me.txtSpeed.Name = "txtSpeed"
        Me.txtSpeed.Size = New System.Drawing.Size(50, 29)
        Me.txtSpeed.TabIndex = 694
        Me.txtSpeed.Text = " "
        '
        'txtMouseHoverTime
        '
        Me.txtMouseHoverTime.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtMouseHoverTime.Location = New System.Drawing.Point(330, 254)
        Me.txtMouseHoverTime.Name = "txtMouseHoverTime"
        Me.txtMouseHoverTime.Size = New System.Drawing.Size(86, 29)
        Me.txtMouseHoverTime.TabIndex = 693
        Me.txtMouseHoverTime.Text = " "
        '
        'lblSpeed
        '
        Me.lblSpeed.BackColor = System.Drawing.SystemColors.Control
        Me.lblSpeed.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSpeed.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblSpeed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSpeed.Location = New System.Drawing.Point(116, 216)
        Me.lblSpeed.Name = "lblSpeed"
        Me.lblSpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSpeed.Size = New System.Drawing.Size(208, 29)
        Me.lblSpeed.TabIndex = 692
        Me.lblSpeed.Text = "Mouse Speed:"
        Me.lblSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtWheel
        '
        Me.txtWheel.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtWheel.Location = New System.Drawing.Point(330, 133)
        Me.txtWheel.Name = "txtWheel"
        Me.txtWheel.Size = New System.Drawing.Size(63, 29)
        Me.txtWheel.TabIndex = 691
        Me.txtWheel.Text = " "
        '
        'lblWheel
        '
        Me.lblWheel.BackColor = System.Drawing.SystemColors.Control
        Me.lblWheel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWheel.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblWheel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWheel.Location = New System.Drawing.Point(116, 133)
        Me.lblWheel.Name = "lblWheel"
        Me.lblWheel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWheel.Size = New System.Drawing.Size(208, 29)
        Me.lblWheel.TabIndex = 690
        Me.lblWheel.Text = "Mouse Wheel Present:"
        Me.lblWheel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMouseTime
        '
        Me.lblMouseTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblMouseTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMouseTime.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblMouseTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMouseTime.Location = New System.Drawing.Point(116, 254)
        Me.lblMouseTime.Name = "lblMouseTime"
        Me.lblMouseTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMouseTime.Size = New System.Drawing.Size(208, 29)
        Me.lblMouseTime.TabIndex = 689
        Me.lblMouseTime.Text = "Mouse Hover Time:"
        Me.lblMouseTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMouseHoverSize
        '
        Me.txtMouseHoverSize.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtMouseHoverSize.Location = New System.Drawing.Point(330, 173)
        Me.txtMouseHoverSize.Name = "txtMouseHoverSize"
        Me.txtMouseHoverSize.Size = New System.Drawing.Size(360, 29)
        Me.txtMouseHoverSize.TabIndex = 688
        Me.txtMouseHoverSize.Text = " "
        '
        'lblMouseHoverSize
        '
        Me.lblMouseHoverSize.BackColor = System.Drawing.SystemColors.Control
        Me.lblMouseHoverSize.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMouseHoverSize.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblMouseHoverSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMouseHoverSize.Location = New System.Drawing.Point(116, 173)
        Me.lblMouseHoverSize.Name = "lblMouseHoverSize"
        Me.lblMouseHoverSize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMouseHoverSize.Size = New System.Drawing.Size(208, 29)
        Me.lblMouseHoverSize.TabIndex = 687
        Me.lblMouseHoverSize.Text = "Mouse Hover Size:"
        Me.lblMouseHoverSize.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtButtonsSwapped
        '
        Me.txtButtonsSwapped.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtButtonsSwapped.Location = New System.Drawing.Point(330, 89)
        Me.txtButtonsSwapped.Name = "txtButtonsSwapped"
        Me.txtButtonsSwapped.Size = New System.Drawing.Size(63, 29)
        Me.txtButtonsSwapped.TabIndex = 686
        Me.txtButtonsSwapped.Text = " "
        '
        'lblButtonsSwapped
        '
        Me.lblButtonsSwapped.BackColor = System.Drawing.SystemColors.Control
        Me.lblButtonsSwapped.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblButtonsSwapped.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblButtonsSwapped.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblButtonsSwapped.Location = New System.Drawing.Point(116, 89)
        Me.lblButtonsSwapped.Name = "lblButtonsSwapped"
        Me.lblButtonsSwapped.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblButtonsSwapped.Size = New System.Drawing.Size(208, 29)
        Me.lblButtonsSwapped.TabIndex = 685
        Me.lblButtonsSwapped.Text = "Buttons Swapped:"
        Me.lblButtonsSwapped.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMouseButtons
        '
        Me.txtMouseButtons.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtMouseButtons.Location = New System.Drawing.Point(330, 49)
        Me.txtMouseButtons.Name = "txtMouseButtons"
        Me.txtMouseButtons.Size = New System.Drawing.Size(63, 29)
        Me.txtMouseButtons.TabIndex = 684
        Me.txtMouseButtons.Text = " "
        '
        'lblMouseButtons
        '
        Me.lblMouseButtons.BackColor = System.Drawing.SystemColors.Control
        Me.lblMouseButtons.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMouseButtons.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblMouseButtons.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMouseButtons.Location = New System.Drawing.Point(116, 49)
        Me.lblMouseButtons.Name = "lblMouseButtons"
        Me.lblMouseButtons.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMouseButtons.Size = New System.Drawing.Size(208, 29)
        Me.lblMouseButtons.TabIndex = 683
        Me.lblMouseButtons.Text = "Mouse Buttons:"
        Me.lblMouseButtons.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstMice
        '
        Me.lstMice.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstMice.GridLines = True
        Me.lstMice.HideSelection = False
        Me.lstMice.Location = New System.Drawing.Point(8, 298)
        Me.lstMice.Name = "lstMice"
        Me.lstMice.Size = New System.Drawing.Size(764, 202)
        Me.lstMice.TabIndex = 682
        Me.lstMice.UseCompatibleStateImageBehavior = False
        Me.lstMice.View = System.Windows.Forms.View.Details
        '
        'frmIMSH022
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.lblMousePresent)
        Me.Controls.Add(Me.txtMousePresent)
        Me.Controls.Add(Me.lblMouseSpeeds)
        Me.Controls.Add(Me.lblMilliseconds)
        Me.Controls.Add(Me.lblPixels)
        Me.Controls.Add(Me.txtSpeed)
        Me.Controls.Add(Me.txtMouseHoverTime)
        Me.Controls.Add(Me.lblSpeed)
        Me.Controls.Add(Me.txtWheel)
        Me.Controls.Add(Me.lblWheel)
        Me.Controls.Add(Me.lblMouseTime)
        Me.Controls.Add(Me.txtMouseHoverSize)
        Me.Controls.Add(Me.lblMouseHoverSize)
        Me.Controls.Add(Me.txtButtonsSwapped)
        Me.Controls.Add(Me.lblButtonsSwapped)
        Me.Controls.Add(Me.txtMouseButtons)
        Me.Controls.Add(Me.lblMouseButtons)
        Me.Controls.Add(Me.lstMice)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH022"
        Me.Text = "HERON - Pointing Device (Mouse)"
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lblMousePresent As System.Windows.Forms.Label
    Friend WithEvents txtMousePresent As System.Windows.Forms.TextBox
    Public WithEvents lblMouseSpeeds As System.Windows.Forms.Label
    Public WithEvents lblMilliseconds As System.Windows.Forms.Label
    Public WithEvents lblPixels As System.Windows.Forms.Label
    Friend WithEvents txtSpeed As System.Windows.Forms.TextBox
    Friend WithEvents txtMouseHoverTime As System.Windows.Forms.TextBox
    Public WithEvents lblSpeed As System.Windows.Forms.Label
    Friend WithEvents txtWheel As System.Windows.Forms.TextBox
    Public WithEvents lblWheel As System.Windows.Forms.Label
    Public WithEvents lblMouseTime As System.Windows.Forms.Label
    Friend WithEvents txtMouseHoverSize As System.Windows.Forms.TextBox
    Public WithEvents lblMouseHoverSize As System.Windows.Forms.Label
    Friend WithEvents txtButtonsSwapped As System.Windows.Forms.TextBox
    Public WithEvents lblButtonsSwapped As System.Windows.Forms.Label
    Friend WithEvents txtMouseButtons As System.Windows.Forms.TextBox
    Public WithEvents lblMouseButtons As System.Windows.Forms.Label
    Friend WithEvents lstMice As System.Windows.Forms.ListView
#End Region
End Class
