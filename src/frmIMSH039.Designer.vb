<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmIMSH039
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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

    Friend WithEvents picPrior As System.Windows.Forms.PictureBox
    Friend WithEvents txtPrior As System.Windows.Forms.TextBox
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Friend WithEvents lstGenes As System.Windows.Forms.ListView
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Public WithEvents txtGenes As System.Windows.Forms.TextBox
    Public WithEvents lblGenes As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH039))
        Me.picPrior = New System.Windows.Forms.PictureBox()
        Me.txtPrior = New System.Windows.Forms.TextBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.lstGenes = New System.Windows.Forms.ListView()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtGenes = New System.Windows.Forms.TextBox()
        Me.lblGenes = New System.Windows.Forms.Label()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picPrior
        '
        Me.picPrior.Image = CType(resources.GetObject("picPrior.Image"), System.Drawing.Image)
        Me.picPrior.Location = New System.Drawing.Point(108, 12)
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
        Me.picMenu.Location = New System.Drawing.Point(12, 12)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 1361
        Me.picMenu.TabStop = False
        '
        'lstGenes
        '
        Me.lstGenes.BackColor = System.Drawing.Color.Gold
        Me.lstGenes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstGenes.FullRowSelect = True
        Me.lstGenes.HideSelection = False
        Me.lstGenes.Location = New System.Drawing.Point(11, 134)
        Me.lstGenes.MultiSelect = False
        Me.lstGenes.Name = "lstGenes"
        Me.lstGenes.Size = New System.Drawing.Size(760, 390)
        Me.lstGenes.TabIndex = 1364
        Me.lstGenes.UseCompatibleStateImageBehavior = False
        Me.lstGenes.View = System.Windows.Forms.View.Details
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(10, 530)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(761, 29)
        Me.txtMessage.TabIndex = 1363
        '
        'txtGenes
        '
        Me.txtGenes.AcceptsReturn = True
        Me.txtGenes.BackColor = System.Drawing.Color.White
        Me.txtGenes.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGenes.Enabled = False
        Me.txtGenes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGenes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGenes.Location = New System.Drawing.Point(281, 12)
        Me.txtGenes.MaxLength = 0
        Me.txtGenes.Multiline = True
        Me.txtGenes.Name = "txtGenes"
        Me.txtGenes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGenes.Size = New System.Drawing.Size(81, 24)
        Me.txtGenes.TabIndex = 1367
        Me.txtGenes.TabStop = False
        '
        'lblGenes
        '
        Me.lblGenes.BackColor = System.Drawing.Color.Silver
        Me.lblGenes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGenes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGenes.Location = New System.Drawing.Point(194, 12)
        Me.lblGenes.Name = "lblGenes"
        Me.lblGenes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGenes.Size = New System.Drawing.Size(81, 26)
        Me.lblGenes.TabIndex = 1366
        Me.lblGenes.Text = "Genes:"
        Me.lblGenes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmIMSH039
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.txtGenes)
        Me.Controls.Add(Me.lblGenes)
        Me.Controls.Add(Me.lstGenes)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH039"
        Me.Text = "HERON - Genes by Chromosome and Region"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
