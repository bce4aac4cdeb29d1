<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH040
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH040))
        Me.picPrior = New System.Windows.Forms.PictureBox()
        Me.txtPrior = New System.Windows.Forms.TextBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.txtCategories = New System.Windows.Forms.TextBox()
        Me.lstTallies = New System.Windows.Forms.ListView()
        Me.lblCategories = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtSyndromes = New System.Windows.Forms.TextBox()
        Me.lblSyndromes = New System.Windows.Forms.Label()
        Me.txtGenes = New System.Windows.Forms.TextBox()
        Me.lblGenes = New System.Windows.Forms.Label()
        Me.txtUsers = New System.Windows.Forms.TextBox()
        Me.lblUsers = New System.Windows.Forms.Label()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picPrior
        '
        Me.picPrior.Image = CType(resources.GetObject("picPrior.Image"), System.Drawing.Image)
        Me.picPrior.Location = New System.Drawing.Point(108, 13)
        Me.picPrior.Name = "picPrior"
        Me.picPrior.Size = New System.Drawing.Size(80, 80)
        Me.picPrior.TabIndex = 1362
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
        Me.txtMenu.Location = New System.Drawing.Point(11, 95)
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
        Me.picMenu.Location = New System.Drawing.Point(11, 13)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 1361
        Me.picMenu.TabStop = False
        '
        'txtCategories
        '
        Me.txtCategories.AcceptsReturn = True
        Me.txtCategories.BackColor = System.Drawing.Color.White
        Me.txtCategories.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCategories.Enabled = False
        Me.txtCategories.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCategories.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCategories.Location = New System.Drawing.Point(303, 13)
        Me.txtCategories.MaxLength = 0
        Me.txtCategories.Multiline = True
        Me.txtCategories.Name = "txtCategories"
        Me.txtCategories.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCategories.Size = New System.Drawing.Size(62, 29)
        Me.txtCategories.TabIndex = 1365
        Me.txtCategories.TabStop = False
        '
        'lstTallies
        '
        Me.lstTallies.BackColor = System.Drawing.Color.Gold
        Me.lstTallies.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTallies.FullRowSelect = True
        Me.lstTallies.HideSelection = False
        Me.lstTallies.Location = New System.Drawing.Point(11, 134)
        Me.lstTallies.MultiSelect = False
        Me.lstTallies.Name = "lstTallies"
        Me.lstTallies.Size = New System.Drawing.Size(760, 382)
        Me.lstTallies.TabIndex = 1363
        Me.lstTallies.UseCompatibleStateImageBehavior = False
        Me.lstTallies.View = System.Windows.Forms.View.Details
        '
        'lblCategories
        '
        Me.lblCategories.BackColor = System.Drawing.Color.Silver
        Me.lblCategories.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCategories.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategories.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCategories.Location = New System.Drawing.Point(194, 13)
        Me.lblCategories.Name = "lblCategories"
        Me.lblCategories.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCategories.Size = New System.Drawing.Size(102, 30)
        Me.lblCategories.TabIndex = 1364
        Me.lblCategories.Text = "Categories:"
        Me.lblCategories.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(11, 522)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(761, 29)
        Me.txtMessage.TabIndex = 1366
        '
        'txtSyndromes
        '
        Me.txtSyndromes.AcceptsReturn = True
        Me.txtSyndromes.BackColor = System.Drawing.Color.White
        Me.txtSyndromes.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSyndromes.Enabled = False
        Me.txtSyndromes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSyndromes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSyndromes.Location = New System.Drawing.Point(303, 51)
        Me.txtSyndromes.MaxLength = 0
        Me.txtSyndromes.Multiline = True
        Me.txtSyndromes.Name = "txtSyndromes"
        Me.txtSyndromes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSyndromes.Size = New System.Drawing.Size(62, 29)
        Me.txtSyndromes.TabIndex = 1368
        Me.txtSyndromes.TabStop = False
        '
        'lblSyndromes
        '
        Me.lblSyndromes.BackColor = System.Drawing.Color.Silver
        Me.lblSyndromes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSyndromes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSyndromes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSyndromes.Location = New System.Drawing.Point(194, 51)
        Me.lblSyndromes.Name = "lblSyndromes"
        Me.lblSyndromes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSyndromes.Size = New System.Drawing.Size(102, 30)
        Me.lblSyndromes.TabIndex = 1367
        Me.lblSyndromes.Text = "Syndromes:"
        Me.lblSyndromes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGenes
        '
        Me.txtGenes.AcceptsReturn = True
        Me.txtGenes.BackColor = System.Drawing.Color.White
        Me.txtGenes.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGenes.Enabled = False
        Me.txtGenes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGenes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGenes.Location = New System.Drawing.Point(303, 95)
        Me.txtGenes.MaxLength = 0
        Me.txtGenes.Multiline = True
        Me.txtGenes.Name = "txtGenes"
        Me.txtGenes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGenes.Size = New System.Drawing.Size(62, 29)
        Me.txtGenes.TabIndex = 1370
        Me.txtGenes.TabStop = False
        '
        'lblGenes
        '
        Me.lblGenes.BackColor = System.Drawing.Color.Silver
        Me.lblGenes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGenes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGenes.Location = New System.Drawing.Point(194, 95)
        Me.lblGenes.Name = "lblGenes"
        Me.lblGenes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGenes.Size = New System.Drawing.Size(102, 30)
        Me.lblGenes.TabIndex = 1369
        Me.lblGenes.Text = "Genes:"
        Me.lblGenes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUsers
        '
        Me.txtUsers.AcceptsReturn = True
        Me.txtUsers.BackColor = System.Drawing.Color.White
        Me.txtUsers.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUsers.Enabled = False
        Me.txtUsers.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsers.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUsers.Location = New System.Drawing.Point(451, 13)
        Me.txtUsers.MaxLength = 0
        Me.txtUsers.Multiline = True
        Me.txtUsers.Name = "txtUsers"
        Me.txtUsers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUsers.Size = New System.Drawing.Size(62, 29)
        Me.txtUsers.TabIndex = 1372
        Me.txtUsers.TabStop = False
        '
        'lblUsers
        '
        Me.lblUsers.BackColor = System.Drawing.Color.Silver
        Me.lblUsers.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUsers.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsers.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUsers.Location = New System.Drawing.Point(371, 13)
        Me.lblUsers.Name = "lblUsers"
        Me.lblUsers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUsers.Size = New System.Drawing.Size(74, 30)
        Me.lblUsers.TabIndex = 1371
        Me.lblUsers.Text = "Users:"
        Me.lblUsers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmIMSH040
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.txtUsers)
        Me.Controls.Add(Me.lblUsers)
        Me.Controls.Add(Me.txtGenes)
        Me.Controls.Add(Me.lblGenes)
        Me.Controls.Add(Me.txtSyndromes)
        Me.Controls.Add(Me.lblSyndromes)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtCategories)
        Me.Controls.Add(Me.lstTallies)
        Me.Controls.Add(Me.lblCategories)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH040"
        Me.Text = "HERON - Genetics Summary"
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picPrior As System.Windows.Forms.PictureBox
    Friend WithEvents txtPrior As System.Windows.Forms.TextBox
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Public WithEvents txtCategories As System.Windows.Forms.TextBox
    Friend WithEvents lstTallies As System.Windows.Forms.ListView
    Public WithEvents lblCategories As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Public WithEvents txtSyndromes As System.Windows.Forms.TextBox
    Public WithEvents lblSyndromes As System.Windows.Forms.Label
    Public WithEvents txtGenes As System.Windows.Forms.TextBox
    Public WithEvents lblGenes As System.Windows.Forms.Label
    Public WithEvents txtUsers As System.Windows.Forms.TextBox
    Public WithEvents lblUsers As System.Windows.Forms.Label
End Class
