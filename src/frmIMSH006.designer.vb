<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH006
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
        dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH006))
        Me.lblIP = New System.Windows.Forms.Label()
        Me.txtLocalHost = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtNetwork = New System.Windows.Forms.TextBox()
        Me.lblNetworkStatus = New System.Windows.Forms.Label()
        Me.txtIPAddresses = New System.Windows.Forms.TextBox()
        Me.lstTCP = New System.Windows.Forms.ListView()
        Me.lstConnections = New System.Windows.Forms.ListBox()
        Me.lblTCP = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.txtPrior = New System.Windows.Forms.TextBox()
        Me.picPrior = New System.Windows.Forms.PictureBox()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblIP
        '
        Me.lblIP.BackColor = System.Drawing.Color.White
        Me.lblIP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblIP.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblIP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIP.Location = New System.Drawing.Point(118, 64)
        Me.lblIP.Name = "lblIP"
        Me.lblIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIP.Size = New System.Drawing.Size(150, 22)
        Me.lblIP.TabIndex = 563
        Me.lblIP.Text = "IP addresses:"
        Me.lblIP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLocalHost
        '
        Me.txtLocalHost.AcceptsReturn = True
        Me.txtLocalHost.BackColor = System.Drawing.Color.Gainsboro
        Me.txtLocalHost.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLocalHost.Enabled = False
        Me.txtLocalHost.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtLocalHost.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLocalHost.Location = New System.Drawing.Point(285, 15)
        Me.txtLocalHost.MaxLength = 0
        Me.txtLocalHost.Name = "txtLocalHost"
        Me.txtLocalHost.ReadOnly = True
        Me.txtLocalHost.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLocalHost.Size = New System.Drawing.Size(186, 29)
        Me.txtLocalHost.TabIndex = 561
        Me.txtLocalHost.TabStop = False
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.White
        Me.lblName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblName.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblName.Location = New System.Drawing.Point(118, 15)
        Me.lblName.Name = "lblName"
        Me.lblName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblName.Size = New System.Drawing.Size(150, 29)
        Me.lblName.TabIndex = 562
        Me.lblName.Text = "Local host name:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNetwork
        '
        Me.txtNetwork.AcceptsReturn = True
        Me.txtNetwork.BackColor = System.Drawing.Color.Gainsboro
        Me.txtNetwork.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNetwork.Enabled = False
        Me.txtNetwork.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtNetwork.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNetwork.Location = New System.Drawing.Point(618, 15)
        Me.txtNetwork.MaxLength = 0
        Me.txtNetwork.Name = "txtNetwork"
        Me.txtNetwork.ReadOnly = True
        Me.txtNetwork.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNetwork.Size = New System.Drawing.Size(154, 29)
        Me.txtNetwork.TabIndex = 560
        Me.txtNetwork.TabStop = False
        '
        'lblNetworkStatus
        '
        Me.lblNetworkStatus.BackColor = System.Drawing.Color.White
        Me.lblNetworkStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNetworkStatus.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNetworkStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNetworkStatus.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNetworkStatus.Location = New System.Drawing.Point(477, 15)
        Me.lblNetworkStatus.Name = "lblNetworkStatus"
        Me.lblNetworkStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNetworkStatus.Size = New System.Drawing.Size(135, 29)
        Me.lblNetworkStatus.TabIndex = 559
        Me.lblNetworkStatus.Text = "Network Status:"
        Me.lblNetworkStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtIPAddresses
        '
        Me.txtIPAddresses.AcceptsReturn = True
        Me.txtIPAddresses.BackColor = System.Drawing.Color.Gainsboro
        Me.txtIPAddresses.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtIPAddresses.Enabled = False
        Me.txtIPAddresses.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtIPAddresses.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIPAddresses.Location = New System.Drawing.Point(285, 61)
        Me.txtIPAddresses.MaxLength = 0
        Me.txtIPAddresses.Name = "txtIPAddresses"
        Me.txtIPAddresses.ReadOnly = True
        Me.txtIPAddresses.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtIPAddresses.Size = New System.Drawing.Size(487, 29)
        Me.txtIPAddresses.TabIndex = 558
        Me.txtIPAddresses.TabStop = False
        '
        'lstTCP
        '
        Me.lstTCP.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lstTCP.GridLines = True
        Me.lstTCP.HideSelection = False
        Me.lstTCP.Location = New System.Drawing.Point(285, 96)
        Me.lstTCP.Name = "lstTCP"
        Me.lstTCP.Size = New System.Drawing.Size(487, 161)
        Me.lstTCP.TabIndex = 557
        Me.lstTCP.UseCompatibleStateImageBehavior = False
        Me.lstTCP.View = System.Windows.Forms.View.Details
        '
        'lstConnections
        '
        Me.lstConnections.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lstConnections.FormattingEnabled = True
        Me.lstConnections.ItemHeight = 22
        Me.lstConnections.Location = New System.Drawing.Point(12, 274)
        Me.lstConnections.Name = "lstConnections"
        Me.lstConnections.Size = New System.Drawing.Size(764, 224)
        Me.lstConnections.TabIndex = 556
        '
        'lblTCP
        '
        Me.lblTCP.BackColor = System.Drawing.Color.White
        Me.lblTCP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTCP.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTCP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTCP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTCP.Location = New System.Drawing.Point(118, 98)
        Me.lblTCP.Name = "lblTCP"
        Me.lblTCP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTCP.Size = New System.Drawing.Size(150, 22)
        Me.lblTCP.TabIndex = 555
        Me.lblTCP.Text = "TCP Connections:"
        Me.lblTCP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(12, 520)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(764, 29)
        Me.txtMessage.TabIndex = 770
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(12, 92)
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
        Me.picMenu.Location = New System.Drawing.Point(12, 10)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 769
        Me.picMenu.TabStop = False
        '
        'txtPrior
        '
        Me.txtPrior.BackColor = System.Drawing.Color.Gold
        Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrior.Location = New System.Drawing.Point(11, 222)
        Me.txtPrior.Name = "txtPrior"
        Me.txtPrior.ReadOnly = True
        Me.txtPrior.Size = New System.Drawing.Size(83, 29)
        Me.txtPrior.TabIndex = 1
        Me.txtPrior.Text = "Prior"
        Me.txtPrior.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picPrior
        '
        Me.picPrior.Image = CType(resources.GetObject("picPrior.Image"), System.Drawing.Image)
        Me.picPrior.Location = New System.Drawing.Point(11, 140)
        Me.picPrior.Name = "picPrior"
        Me.picPrior.Size = New System.Drawing.Size(81, 81)
        Me.picPrior.TabIndex = 772
        Me.picPrior.TabStop = False
        '
        'frmIMSH006
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Controls.Add(Me.lblIP)
        Me.Controls.Add(Me.txtLocalHost)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtNetwork)
        Me.Controls.Add(Me.lblNetworkStatus)
        Me.Controls.Add(Me.txtIPAddresses)
        Me.Controls.Add(Me.lstTCP)
        Me.Controls.Add(Me.lstConnections)
        Me.Controls.Add(Me.lblTCP)
        Me.Name = "frmIMSH006"
        Me.Text = "HERON - Network Details"
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
    Public WithEvents lblIP As System.Windows.Forms.Label
    Public WithEvents txtLocalHost As System.Windows.Forms.TextBox
    Public WithEvents lblName As System.Windows.Forms.Label
    Public WithEvents txtNetwork As System.Windows.Forms.TextBox
    Public WithEvents lblNetworkStatus As System.Windows.Forms.Label
    Public WithEvents txtIPAddresses As System.Windows.Forms.TextBox
    Friend WithEvents lstTCP As System.Windows.Forms.ListView
    Friend WithEvents lstConnections As System.Windows.Forms.ListBox
    Public WithEvents lblTCP As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Friend WithEvents txtPrior As System.Windows.Forms.TextBox
    Friend WithEvents picPrior As System.Windows.Forms.PictureBox
End Class
