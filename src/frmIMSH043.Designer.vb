<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH043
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH043))
        Me.txtGene = New System.Windows.Forms.TextBox()
        Me.txtReturn = New System.Windows.Forms.TextBox()
        Me.picPrior = New System.Windows.Forms.PictureBox()
        Me.txtPrior = New System.Windows.Forms.TextBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.lblGene = New System.Windows.Forms.Label()
        Me.rtbNotes = New System.Windows.Forms.RichTextBox()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtGene
        '
        Me.txtGene.AcceptsReturn = True
        Me.txtGene.BackColor = System.Drawing.Color.White
        Me.txtGene.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGene.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtGene.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGene.Location = New System.Drawing.Point(275, 12)
        Me.txtGene.MaxLength = 0
        Me.txtGene.Multiline = True
        Me.txtGene.Name = "txtGene"
        Me.txtGene.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGene.Size = New System.Drawing.Size(497, 29)
        Me.txtGene.TabIndex = 1363
        Me.txtGene.TabStop = False
        '
        'txtReturn
        '
        Me.txtReturn.AcceptsReturn = True
        Me.txtReturn.BackColor = System.Drawing.Color.White
        Me.txtReturn.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtReturn.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtReturn.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReturn.Location = New System.Drawing.Point(275, 47)
        Me.txtReturn.MaxLength = 0
        Me.txtReturn.Multiline = True
        Me.txtReturn.Name = "txtReturn"
        Me.txtReturn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtReturn.Size = New System.Drawing.Size(73, 29)
        Me.txtReturn.TabIndex = 1364
        Me.txtReturn.TabStop = False
        Me.txtReturn.Visible = False
        '
        'picPrior
        '
        Me.picPrior.Image = CType(resources.GetObject("picPrior.Image"), System.Drawing.Image)
        Me.picPrior.Location = New System.Drawing.Point(108, 12)
        Me.picPrior.Name = "picPrior"
        Me.picPrior.Size = New System.Drawing.Size(80, 80)
        Me.picPrior.TabIndex = 1368
        Me.picPrior.TabStop = False
        '
        'txtPrior
        '
        Me.txtPrior.BackColor = System.Drawing.Color.Gold
        Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrior.Location = New System.Drawing.Point(107, 95)
        Me.txtPrior.Name = "txtPrior"
        Me.txtPrior.ReadOnly = True
        Me.txtPrior.Size = New System.Drawing.Size(81, 29)
        Me.txtPrior.TabIndex = 1
        Me.txtPrior.Text = "Prior"
        Me.txtPrior.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(11, 93)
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
        Me.picMenu.TabIndex = 1367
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
        Me.txtMessage.TabIndex = 1369
        '
        'lblGene
        '
        Me.lblGene.BackColor = System.Drawing.Color.Silver
        Me.lblGene.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGene.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGene.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGene.Location = New System.Drawing.Point(200, 11)
        Me.lblGene.Name = "lblGene"
        Me.lblGene.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGene.Size = New System.Drawing.Size(69, 30)
        Me.lblGene.TabIndex = 1370
        Me.lblGene.Text = "Gene:"
        Me.lblGene.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rtbNotes
        '
        Me.rtbNotes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbNotes.Location = New System.Drawing.Point(11, 132)
        Me.rtbNotes.Name = "rtbNotes"
        Me.rtbNotes.Size = New System.Drawing.Size(760, 389)
        Me.rtbNotes.TabIndex = 1371
        Me.rtbNotes.Text = ""
        '
        'frmIMSH043
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.rtbNotes)
        Me.Controls.Add(Me.lblGene)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Controls.Add(Me.txtReturn)
        Me.Controls.Add(Me.txtGene)
        Me.Name = "frmIMSH043"
        Me.Text = "HERON Gene Notes"
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents txtGene As System.Windows.Forms.TextBox
    Public WithEvents txtReturn As System.Windows.Forms.TextBox
    Friend WithEvents picPrior As System.Windows.Forms.PictureBox
    Friend WithEvents txtPrior As System.Windows.Forms.TextBox
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Public WithEvents lblGene As System.Windows.Forms.Label
    Friend WithEvents rtbNotes As System.Windows.Forms.RichTextBox
End Class
