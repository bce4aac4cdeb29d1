<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH027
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH027))
        Me.txtMessage = New System.Windows.Forms.TextBox
        Me.txtPrior = New System.Windows.Forms.TextBox
        Me.picPrior = New System.Windows.Forms.PictureBox
        Me.txtMenu = New System.Windows.Forms.TextBox
        Me.picMenu = New System.Windows.Forms.PictureBox
        Me.lstCommonCodeTypes = New System.Windows.Forms.ListView
        Me.lstFormsTypes = New System.Windows.Forms.ListView
        Me.lblFormsAndTypes = New System.Windows.Forms.Label
        Me.lstFormsWhereUsed = New System.Windows.Forms.ListBox
        Me.lblFormsWhereUsed = New System.Windows.Forms.Label
        Me.lblCommonCodeTypes = New System.Windows.Forms.Label
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(8, 525)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(777, 29)
        Me.txtMessage.TabIndex = 681
        '
        'txtPrior
        '
        Me.txtPrior.BackColor = System.Drawing.Color.Gold
        Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrior.Location = New System.Drawing.Point(96, 88)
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
        Me.picPrior.Location = New System.Drawing.Point(96, 6)
        Me.picPrior.Name = "picPrior"
        Me.picPrior.Size = New System.Drawing.Size(80, 80)
        Me.picPrior.TabIndex = 680
        Me.picPrior.TabStop = False
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(8, 88)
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
        Me.picMenu.Location = New System.Drawing.Point(8, 6)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 679
        Me.picMenu.TabStop = False
        '
        'lstCommonCodeTypes
        '
        Me.lstCommonCodeTypes.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lstCommonCodeTypes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lstCommonCodeTypes.FullRowSelect = True
        Me.lstCommonCodeTypes.HideSelection = False
        Me.lstCommonCodeTypes.Location = New System.Drawing.Point(294, 40)
        Me.lstCommonCodeTypes.MultiSelect = False
        Me.lstCommonCodeTypes.Name = "lstCommonCodeTypes"
        Me.lstCommonCodeTypes.Size = New System.Drawing.Size(298, 481)
        Me.lstCommonCodeTypes.TabIndex = 2
        Me.lstCommonCodeTypes.UseCompatibleStateImageBehavior = False
        Me.lstCommonCodeTypes.View = System.Windows.Forms.View.Details
        '
        'lstFormsTypes
        '
        Me.lstFormsTypes.BackColor = System.Drawing.Color.White
        Me.lstFormsTypes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lstFormsTypes.FullRowSelect = True
        Me.lstFormsTypes.HideSelection = False
        Me.lstFormsTypes.Location = New System.Drawing.Point(8, 165)
        Me.lstFormsTypes.MultiSelect = False
        Me.lstFormsTypes.Name = "lstFormsTypes"
        Me.lstFormsTypes.Size = New System.Drawing.Size(280, 356)
        Me.lstFormsTypes.TabIndex = 1320
        Me.lstFormsTypes.UseCompatibleStateImageBehavior = False
        Me.lstFormsTypes.View = System.Windows.Forms.View.Details
        '
        'lblFormsAndTypes
        '
        Me.lblFormsAndTypes.BackColor = System.Drawing.Color.Silver
        Me.lblFormsAndTypes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFormsAndTypes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblFormsAndTypes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFormsAndTypes.Location = New System.Drawing.Point(8, 133)
        Me.lblFormsAndTypes.Name = "lblFormsAndTypes"
        Me.lblFormsAndTypes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFormsAndTypes.Size = New System.Drawing.Size(168, 29)
        Me.lblFormsAndTypes.TabIndex = 1321
        Me.lblFormsAndTypes.Text = "Forms and Types:"
        Me.lblFormsAndTypes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstFormsWhereUsed
        '
        Me.lstFormsWhereUsed.BackColor = System.Drawing.Color.White
        Me.lstFormsWhereUsed.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstFormsWhereUsed.FormattingEnabled = True
        Me.lstFormsWhereUsed.ItemHeight = 22
        Me.lstFormsWhereUsed.Location = New System.Drawing.Point(598, 40)
        Me.lstFormsWhereUsed.Name = "lstFormsWhereUsed"
        Me.lstFormsWhereUsed.Size = New System.Drawing.Size(178, 466)
        Me.lstFormsWhereUsed.TabIndex = 1319
        '
        'lblFormsWhereUsed
        '
        Me.lblFormsWhereUsed.BackColor = System.Drawing.Color.Silver
        Me.lblFormsWhereUsed.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFormsWhereUsed.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblFormsWhereUsed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFormsWhereUsed.Location = New System.Drawing.Point(598, 9)
        Me.lblFormsWhereUsed.Name = "lblFormsWhereUsed"
        Me.lblFormsWhereUsed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFormsWhereUsed.Size = New System.Drawing.Size(178, 29)
        Me.lblFormsWhereUsed.TabIndex = 1323
        Me.lblFormsWhereUsed.Text = "Forms Where Used:"
        Me.lblFormsWhereUsed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCommonCodeTypes
        '
        Me.lblCommonCodeTypes.BackColor = System.Drawing.Color.Silver
        Me.lblCommonCodeTypes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCommonCodeTypes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblCommonCodeTypes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCommonCodeTypes.Location = New System.Drawing.Point(294, 9)
        Me.lblCommonCodeTypes.Name = "lblCommonCodeTypes"
        Me.lblCommonCodeTypes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCommonCodeTypes.Size = New System.Drawing.Size(207, 29)
        Me.lblCommonCodeTypes.TabIndex = 1322
        Me.lblCommonCodeTypes.Text = "Common Code Types:"
        Me.lblCommonCodeTypes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmIMSH027
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.lblFormsWhereUsed)
        Me.Controls.Add(Me.lblCommonCodeTypes)
        Me.Controls.Add(Me.lstCommonCodeTypes)
        Me.Controls.Add(Me.lstFormsTypes)
        Me.Controls.Add(Me.lblFormsAndTypes)
        Me.Controls.Add(Me.lstFormsWhereUsed)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH027"
        Me.Text = "HERON - Common Codes Used in Forms"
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
    Friend WithEvents lstCommonCodeTypes As System.Windows.Forms.ListView
    Friend WithEvents lstFormsTypes As System.Windows.Forms.ListView
    Public WithEvents lblFormsAndTypes As System.Windows.Forms.Label
    Friend WithEvents lstFormsWhereUsed As System.Windows.Forms.ListBox
    Public WithEvents lblFormsWhereUsed As System.Windows.Forms.Label
    Public WithEvents lblCommonCodeTypes As System.Windows.Forms.Label
End Class
