<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH023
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH023))
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtPrior = New System.Windows.Forms.TextBox()
        Me.picPrior = New System.Windows.Forms.PictureBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.txtProcessorDesc = New System.Windows.Forms.TextBox()
        Me.txtTasks = New System.Windows.Forms.TextBox()
        Me.lstTasks = New System.Windows.Forms.ListBox()
        Me.lblTasks = New System.Windows.Forms.Label()
        Me.txtAvailable = New System.Windows.Forms.TextBox()
        Me.lblAvailable = New System.Windows.Forms.Label()
        Me.txtCores = New System.Windows.Forms.TextBox()
        Me.lblCores = New System.Windows.Forms.Label()
        Me.txtCPUs = New System.Windows.Forms.TextBox()
        Me.lblCPUs = New System.Windows.Forms.Label()
        Me.txtSpeed = New System.Windows.Forms.TextBox()
        Me.txtMemory = New System.Windows.Forms.TextBox()
        Me.lblSpeed = New System.Windows.Forms.Label()
        Me.lblMemory = New System.Windows.Forms.Label()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'txtMessage
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(7, 888)
        Me.txtMessage.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(1292, 29)
        Me.txtMessage.TabIndex = 681
        'txtPrior
        Me.txtPrior.BackColor = System.Drawing.Color.Gold
        Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrior.Location = New System.Drawing.Point(7, 310)
        Me.txtPrior.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtPrior.Name = "txtPrior"
        Me.txtPrior.ReadOnly = True
        Me.txtPrior.Size = New System.Drawing.Size(81, 29)
        Me.txtPrior.TabIndex = 1
        Me.txtPrior.Text = "Prior"
        Me.txtPrior.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'picPrior
        Me.picPrior.Image = CType(resources.GetObject("picPrior.Image"), System.Drawing.Image)
        Me.picPrior.Location = New System.Drawing.Point(7, 232)
        Me.picPrior.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.picPrior.Name = "picPrior"
        Me.picPrior.Size = New System.Drawing.Size(81, 81)
        Me.picPrior.TabIndex = 680
        Me.picPrior.TabStop = False
        'txtMenu
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(7, 96)
        Me.txtMenu.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtMenu.Name = "txtMenu"
        Me.txtMenu.ReadOnly = True
        Me.txtMenu.Size = New System.Drawing.Size(81, 29)
        Me.txtMenu.TabIndex = 0
        Me.txtMenu.Text = "Menu"
        Me.txtMenu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'picMenu
        Me.picMenu.Image = CType(resources.GetObject("picMenu.Image"), System.Drawing.Image)
        Me.picMenu.Location = New System.Drawing.Point(7, 10)
        Me.picMenu.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(81, 81)
        Me.picMenu.TabIndex = 679
        Me.picMenu.TabStop = False
        'txtProcessorDesc
        Me.txtProcessorDesc.AcceptsReturn = True
        Me.txtProcessorDesc.BackColor = System.Drawing.SystemColors.Window
        Me.txtProcessorDesc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtProcessorDesc.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtProcessorDesc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtProcessorDesc.Location = New System.Drawing.Point(150, 10)
        Me.txtProcessorDesc.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtProcessorDesc.MaxLength = 0
        Me.txtProcessorDesc.Name = "txtProcessorDesc"
        Me.txtProcessorDesc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtProcessorDesc.Size = New System.Drawing.Size(1149, 29)
        Me.txtProcessorDesc.TabIndex = 695
        Me.txtProcessorDesc.TabStop = False
        Me.txtProcessorDesc.Text = " "
        'txtTasks
        Me.txtTasks.AcceptsReturn = True
        Me.txtTasks.BackColor = System.Drawing.SystemColors.Window
        Me.txtTasks.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTasks.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtTasks.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTasks.Location = New System.Drawing.Point(282, 234)
        Me.txtTasks.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtTasks.MaxLength = 0
        Me.txtTasks.Name = "txtTasks"
        Me.txtTasks.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTasks.Size = New System.Drawing.Size(91, 29)
        Me.txtTasks.TabIndex = 694
        Me.txtTasks.TabStop = False
        Me.txtTasks.Text = " "
        'lstTasks
        Me.lstTasks.BackColor = System.Drawing.SystemColors.Window
        Me.lstTasks.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstTasks.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstTasks.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstTasks.ItemHeight = 22
        Me.lstTasks.Location = New System.Drawing.Point(150, 300)
        Me.lstTasks.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.lstTasks.Name = "lstTasks"
        Me.lstTasks.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstTasks.Size = New System.Drawing.Size(1149, 576)
        Me.lstTasks.TabIndex = 693
        Me.lstTasks.TabStop = False
        'lblTasks
        Me.lblTasks.BackColor = System.Drawing.SystemColors.Control
        Me.lblTasks.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTasks.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblTasks.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTasks.Location = New System.Drawing.Point(150, 234)
        Me.lblTasks.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblTasks.Name = "lblTasks"
        Me.lblTasks.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTasks.Size = New System.Drawing.Size(122, 29)
        Me.lblTasks.TabIndex = 692
        Me.lblTasks.Text = "TASKS:"
        Me.lblTasks.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtAvailable
        Me.txtAvailable.AcceptsReturn = True
        Me.txtAvailable.BackColor = System.Drawing.SystemColors.Window
        Me.txtAvailable.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAvailable.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtAvailable.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAvailable.Location = New System.Drawing.Point(837, 152)
        Me.txtAvailable.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtAvailable.MaxLength = 0
        Me.txtAvailable.Name = "txtAvailable"
        Me.txtAvailable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAvailable.Size = New System.Drawing.Size(187, 29)
        Me.txtAvailable.TabIndex = 690
        Me.txtAvailable.TabStop = False
        Me.txtAvailable.Text = " "
        'lblAvailable
        Me.lblAvailable.BackColor = System.Drawing.SystemColors.Control
        Me.lblAvailable.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAvailable.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblAvailable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAvailable.Location = New System.Drawing.Point(605, 152)
        Me.lblAvailable.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblAvailable.Name = "lblAvailable"
        Me.lblAvailable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAvailable.Size = New System.Drawing.Size(222, 29)
        Me.lblAvailable.TabIndex = 691
        Me.lblAvailable.Text = "AVAILABLE:"
        Me.lblAvailable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtCores
        Me.txtCores.AcceptsReturn = True
        Me.txtCores.BackColor = System.Drawing.SystemColors.Window
        Me.txtCores.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCores.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtCores.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCores.Location = New System.Drawing.Point(320, 86)
        Me.txtCores.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtCores.MaxLength = 0
        Me.txtCores.Name = "txtCores"
        Me.txtCores.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCores.Size = New System.Drawing.Size(52, 29)
        Me.txtCores.TabIndex = 688
        Me.txtCores.TabStop = False
        Me.txtCores.Text = " "
        'lblCores
        Me.lblCores.BackColor = System.Drawing.SystemColors.Control
        Me.lblCores.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCores.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblCores.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCores.Location = New System.Drawing.Point(150, 86)
        Me.lblCores.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblCores.Name = "lblCores"
        Me.lblCores.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCores.Size = New System.Drawing.Size(153, 29)
        Me.lblCores.TabIndex = 689
        Me.lblCores.Text = "CORE(s):"
        Me.lblCores.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtCPUs
        Me.txtCPUs.AcceptsReturn = True
        Me.txtCPUs.BackColor = System.Drawing.SystemColors.Window
        Me.txtCPUs.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCPUs.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtCPUs.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCPUs.Location = New System.Drawing.Point(520, 86)
        Me.txtCPUs.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtCPUs.MaxLength = 0
        Me.txtCPUs.Name = "txtCPUs"
        Me.txtCPUs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCPUs.Size = New System.Drawing.Size(52, 29)
        Me.txtCPUs.TabIndex = 686
        Me.txtCPUs.TabStop = False
        Me.txtCPUs.Text = " "
        'lblCPUs
        Me.lblCPUs.BackColor = System.Drawing.SystemColors.Control
        Me.lblCPUs.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCPUs.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblCPUs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCPUs.Location = New System.Drawing.Point(385, 86)
        Me.lblCPUs.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblCPUs.Name = "lblCPUs"
        Me.lblCPUs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCPUs.Size = New System.Drawing.Size(125, 29)
        Me.lblCPUs.TabIndex = 687
        Me.lblCPUs.Text = "CPU(s):"
        Me.lblCPUs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtSpeed
        Me.txtSpeed.AcceptsReturn = True
        Me.txtSpeed.BackColor = System.Drawing.SystemColors.Window
        Me.txtSpeed.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSpeed.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtSpeed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSpeed.Location = New System.Drawing.Point(837, 86)
        Me.txtSpeed.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtSpeed.MaxLength = 0
        Me.txtSpeed.Name = "txtSpeed"
        Me.txtSpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSpeed.Size = New System.Drawing.Size(172, 29)
        Me.txtSpeed.TabIndex = 684
        Me.txtSpeed.TabStop = False
        Me.txtSpeed.Text = " "
        'txtMemory
        Me.txtMemory.AcceptsReturn = True
        Me.txtMemory.BackColor = System.Drawing.SystemColors.Window
        Me.txtMemory.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMemory.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtMemory.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMemory.Location = New System.Drawing.Point(385, 152)
        Me.txtMemory.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.txtMemory.MaxLength = 0
        Me.txtMemory.Name = "txtMemory"
        Me.txtMemory.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMemory.Size = New System.Drawing.Size(172, 29)
        Me.txtMemory.TabIndex = 682
        Me.txtMemory.TabStop = False
        Me.txtMemory.Text = " "
        'lblSpeed
        Me.lblSpeed.BackColor = System.Drawing.SystemColors.Control
        Me.lblSpeed.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSpeed.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblSpeed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSpeed.Location = New System.Drawing.Point(605, 86)
        Me.lblSpeed.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblSpeed.Name = "lblSpeed"
        Me.lblSpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSpeed.Size = New System.Drawing.Size(222, 29)
        Me.lblSpeed.TabIndex = 685
        Me.lblSpeed.Text = "SPEED:"
        Me.lblSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblMemory
        Me.lblMemory.BackColor = System.Drawing.SystemColors.Control
        Me.lblMemory.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMemory.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblMemory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMemory.Location = New System.Drawing.Point(150, 152)
        Me.lblMemory.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblMemory.Name = "lblMemory"
        Me.lblMemory.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMemory.Size = New System.Drawing.Size(225, 29)
        Me.lblMemory.TabIndex = 683
        Me.lblMemory.Text = "MEMORY:"
        Me.lblMemory.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'frmIMSH023
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 22.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(1307, 949)
        Me.Controls.Add(Me.txtProcessorDesc)
        Me.Controls.Add(Me.txtTasks)
        Me.Controls.Add(Me.lstTasks)
        Me.Controls.Add(Me.lblTasks)
        Me.Controls.Add(Me.txtAvailable)
        Me.Controls.Add(Me.lblAvailable)
        Me.Controls.Add(Me.txtCores)
        Me.Controls.Add(Me.lblCores)
        Me.Controls.Add(Me.txtCPUs)
        Me.Controls.Add(Me.lblCPUs)
        Me.Controls.Add(Me.txtSpeed)
        Me.Controls.Add(Me.txtMemory)
        Me.Controls.Add(Me.lblSpeed)
        Me.Controls.Add(Me.lblMemory)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.Name = "frmIMSH023"
        Me.Text = "HERON - Executing Tasks"
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents txtPrior As System.Windows.Forms.TextBox
    Friend WithEvents picPrior As System.Windows.Forms.PictureBox
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Public WithEvents txtProcessorDesc As System.Windows.Forms.TextBox
    Public WithEvents txtTasks As System.Windows.Forms.TextBox
    Public WithEvents lstTasks As System.Windows.Forms.ListBox
    Public WithEvents lblTasks As System.Windows.Forms.Label
    Public WithEvents txtAvailable As System.Windows.Forms.TextBox
    Public WithEvents lblAvailable As System.Windows.Forms.Label
    Public WithEvents txtCores As System.Windows.Forms.TextBox
    Public WithEvents lblCores As System.Windows.Forms.Label
    Public WithEvents txtCPUs As System.Windows.Forms.TextBox
    Public WithEvents lblCPUs As System.Windows.Forms.Label
    Public WithEvents txtSpeed As System.Windows.Forms.TextBox
    Public WithEvents txtMemory As System.Windows.Forms.TextBox
    Public WithEvents lblSpeed As System.Windows.Forms.Label
    Public WithEvents lblMemory As System.Windows.Forms.Label
End Class
