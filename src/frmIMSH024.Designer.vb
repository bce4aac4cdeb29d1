<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH024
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
    Friend WithEvents txtPrior As System.Windows.Forms.TextBox
	Friend WithEvents picPrior As System.Windows.Forms.PictureBox
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
	Friend WithEvents picMenu As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH024))
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtPrior = New System.Windows.Forms.TextBox()
        Me.picPrior = New System.Windows.Forms.PictureBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.lstMonitors = New System.Windows.Forms.ListView()
        Me.txtScreenWidth = New System.Windows.Forms.TextBox()
        Me.lblScreenWidth = New System.Windows.Forms.Label()
        Me.txtScreenHeight = New System.Windows.Forms.TextBox()
        Me.lblScreens = New System.Windows.Forms.Label()
        Me.txtScreens = New System.Windows.Forms.TextBox()
        Me.lblGPU = New System.Windows.Forms.Label()
        Me.lblScreenHeight = New System.Windows.Forms.Label()
        Me.txtGraphics = New System.Windows.Forms.TextBox()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(7, 520)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(765, 29)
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
        Me.txtMenu.Location = New System.Drawing.Point(4, 91)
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
        Me.picMenu.Location = New System.Drawing.Point(4, 9)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 679
        Me.picMenu.TabStop = False
        '
        'lstMonitors
        '
        Me.lstMonitors.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstMonitors.GridLines = True
        Me.lstMonitors.HideSelection = False
        Me.lstMonitors.Location = New System.Drawing.Point(110, 137)
        Me.lstMonitors.Name = "lstMonitors"
        Me.lstMonitors.Size = New System.Drawing.Size(662, 188)
        Me.lstMonitors.TabIndex = 690
        Me.lstMonitors.UseCompatibleStateImageBehavior = False
        Me.lstMonitors.View = System.Windows.Forms.View.Details
        '
        'txtScreenWidth
        '
        Me.txtScreenWidth.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtScreenWidth.Location = New System.Drawing.Point(215, 91)
        Me.txtScreenWidth.Name = "txtScreenWidth"
        Me.txtScreenWidth.Size = New System.Drawing.Size(63, 29)
        Me.txtScreenWidth.TabIndex = 689
        Me.txtScreenWidth.Text = " "
        '
        'lblScreenWidth
        '
        Me.lblScreenWidth.BackColor = System.Drawing.SystemColors.Control
        Me.lblScreenWidth.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScreenWidth.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblScreenWidth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblScreenWidth.Location = New System.Drawing.Point(110, 91)
        Me.lblScreenWidth.Name = "lblScreenWidth"
        Me.lblScreenWidth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScreenWidth.Size = New System.Drawing.Size(98, 33)
        Me.lblScreenWidth.TabIndex = 688
        Me.lblScreenWidth.Text = "Width:"
        Me.lblScreenWidth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtScreenHeight
        '
        Me.txtScreenHeight.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtScreenHeight.Location = New System.Drawing.Point(215, 48)
        Me.txtScreenHeight.Name = "txtScreenHeight"
        Me.txtScreenHeight.Size = New System.Drawing.Size(63, 29)
        Me.txtScreenHeight.TabIndex = 687
        Me.txtScreenHeight.Text = " "
        '
        'lblScreens
        '
        Me.lblScreens.BackColor = System.Drawing.SystemColors.Control
        Me.lblScreens.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScreens.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblScreens.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblScreens.Location = New System.Drawing.Point(110, 9)
        Me.lblScreens.Name = "lblScreens"
        Me.lblScreens.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScreens.Size = New System.Drawing.Size(98, 33)
        Me.lblScreens.TabIndex = 686
        Me.lblScreens.Text = "Screens:"
        Me.lblScreens.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtScreens
        '
        Me.txtScreens.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtScreens.Location = New System.Drawing.Point(215, 9)
        Me.txtScreens.Name = "txtScreens"
        Me.txtScreens.Size = New System.Drawing.Size(63, 29)
        Me.txtScreens.TabIndex = 685
        Me.txtScreens.Text = " "
        '
        'lblGPU
        '
        Me.lblGPU.BackColor = System.Drawing.SystemColors.Control
        Me.lblGPU.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGPU.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblGPU.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGPU.Location = New System.Drawing.Point(7, 354)
        Me.lblGPU.Name = "lblGPU"
        Me.lblGPU.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGPU.Size = New System.Drawing.Size(201, 29)
        Me.lblGPU.TabIndex = 684
        Me.lblGPU.Text = "Graphics Processor(s):"
        Me.lblGPU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScreenHeight
        '
        Me.lblScreenHeight.BackColor = System.Drawing.SystemColors.Control
        Me.lblScreenHeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScreenHeight.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblScreenHeight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblScreenHeight.Location = New System.Drawing.Point(110, 48)
        Me.lblScreenHeight.Name = "lblScreenHeight"
        Me.lblScreenHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScreenHeight.Size = New System.Drawing.Size(98, 33)
        Me.lblScreenHeight.TabIndex = 683
        Me.lblScreenHeight.Text = "Height:"
        Me.lblScreenHeight.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGraphics
        '
        Me.txtGraphics.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtGraphics.Location = New System.Drawing.Point(7, 386)
        Me.txtGraphics.Name = "txtGraphics"
        Me.txtGraphics.Size = New System.Drawing.Size(765, 29)
        Me.txtGraphics.TabIndex = 682
        Me.txtGraphics.Text = " "
        '
        'frmIMSH024
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.lstMonitors)
        Me.Controls.Add(Me.txtScreenWidth)
        Me.Controls.Add(Me.lblScreenWidth)
        Me.Controls.Add(Me.txtScreenHeight)
        Me.Controls.Add(Me.lblScreens)
        Me.Controls.Add(Me.txtScreens)
        Me.Controls.Add(Me.lblGPU)
        Me.Controls.Add(Me.lblScreenHeight)
        Me.Controls.Add(Me.txtGraphics)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH024"
        Me.Text = "HERON - Video and GPU resources"
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents lstMonitors As System.Windows.Forms.ListView
    Friend WithEvents txtScreenWidth As System.Windows.Forms.TextBox
    Public WithEvents lblScreenWidth As System.Windows.Forms.Label
    Friend WithEvents txtScreenHeight As System.Windows.Forms.TextBox
    Public WithEvents lblScreens As System.Windows.Forms.Label
    Friend WithEvents txtScreens As System.Windows.Forms.TextBox
    Public WithEvents lblGPU As System.Windows.Forms.Label
    Public WithEvents lblScreenHeight As System.Windows.Forms.Label
    Friend WithEvents txtGraphics As System.Windows.Forms.TextBox
#End Region
End Class
