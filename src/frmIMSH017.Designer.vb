<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH017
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH017))
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtPrior = New System.Windows.Forms.TextBox()
        Me.picPrior = New System.Windows.Forms.PictureBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.lblColors = New System.Windows.Forms.Label()
        Me.picSample = New System.Windows.Forms.PictureBox()
        Me.lblSample = New System.Windows.Forms.Label()
        Me.lstColors = New System.Windows.Forms.ListBox()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSample, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(12, 523)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(760, 29)
        Me.txtMessage.TabIndex = 686
        '
        'txtPrior
        '
        Me.txtPrior.BackColor = System.Drawing.Color.Gold
        Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrior.Location = New System.Drawing.Point(12, 222)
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
        Me.picPrior.Location = New System.Drawing.Point(12, 140)
        Me.picPrior.Name = "picPrior"
        Me.picPrior.Size = New System.Drawing.Size(80, 80)
        Me.picPrior.TabIndex = 685
        Me.picPrior.TabStop = False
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
        Me.picMenu.Location = New System.Drawing.Point(12, 9)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 684
        Me.picMenu.TabStop = False
        '
        'lblColors
        '
        Me.lblColors.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblColors.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblColors.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblColors.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColors.Location = New System.Drawing.Point(130, 13)
        Me.lblColors.Name = "lblColors"
        Me.lblColors.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblColors.Size = New System.Drawing.Size(102, 29)
        Me.lblColors.TabIndex = 692
        Me.lblColors.Text = "Colors:"
        Me.lblColors.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picSample
        '
        Me.picSample.BackColor = System.Drawing.SystemColors.Control
        Me.picSample.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picSample.Cursor = System.Windows.Forms.Cursors.Default
        Me.picSample.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picSample.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picSample.Location = New System.Drawing.Point(12, 305)
        Me.picSample.Name = "picSample"
        Me.picSample.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picSample.Size = New System.Drawing.Size(94, 81)
        Me.picSample.TabIndex = 691
        Me.picSample.TabStop = False
        '
        'lblSample
        '
        Me.lblSample.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblSample.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSample.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSample.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSample.Location = New System.Drawing.Point(12, 273)
        Me.lblSample.Name = "lblSample"
        Me.lblSample.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSample.Size = New System.Drawing.Size(94, 29)
        Me.lblSample.TabIndex = 690
        Me.lblSample.Text = "Sample:"
        Me.lblSample.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstColors
        '
        Me.lstColors.BackColor = System.Drawing.Color.Gold
        Me.lstColors.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lstColors.FormattingEnabled = True
        Me.lstColors.IntegralHeight = False
        Me.lstColors.ItemHeight = 22
        Me.lstColors.Location = New System.Drawing.Point(130, 57)
        Me.lstColors.Name = "lstColors"
        Me.lstColors.Size = New System.Drawing.Size(411, 460)
        Me.lstColors.TabIndex = 2
        '
        'frmIMSH017
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.lblColors)
        Me.Controls.Add(Me.picSample)
        Me.Controls.Add(Me.lblSample)
        Me.Controls.Add(Me.lstColors)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH017"
        Me.Text = "HERON - Internet Colors "
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSample, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtMessage As TextBox
    Friend WithEvents txtPrior As TextBox
    Friend WithEvents picPrior As PictureBox
    Friend WithEvents txtMenu As TextBox
    Friend WithEvents picMenu As PictureBox
    Public WithEvents lblColors As Label
    Public WithEvents picSample As PictureBox
    Public WithEvents lblSample As Label
    Friend WithEvents lstColors As ListBox
End Class
