<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH05D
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH05D))
        Me.lblFilename = New System.Windows.Forms.Label()
        Me.txtFilename = New System.Windows.Forms.TextBox()
        Me.picImport = New System.Windows.Forms.PictureBox()
        Me.txtImport = New System.Windows.Forms.TextBox()
        Me.txtPrior = New System.Windows.Forms.TextBox()
        Me.picPrior = New System.Windows.Forms.PictureBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.lblImports = New System.Windows.Forms.Label()
        Me.txtImports = New System.Windows.Forms.TextBox()
        Me.lblErrors = New System.Windows.Forms.Label()
        Me.txtErrors = New System.Windows.Forms.TextBox()
        CType(Me.picImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblFilename
        '
        Me.lblFilename.BackColor = System.Drawing.Color.White
        Me.lblFilename.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFilename.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblFilename.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFilename.Location = New System.Drawing.Point(12, 126)
        Me.lblFilename.Name = "lblFilename"
        Me.lblFilename.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFilename.Size = New System.Drawing.Size(80, 26)
        Me.lblFilename.TabIndex = 810
        Me.lblFilename.Text = "Filename:"
        Me.lblFilename.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFilename
        '
        Me.txtFilename.BackColor = System.Drawing.Color.Gold
        Me.txtFilename.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFilename.Location = New System.Drawing.Point(119, 125)
        Me.txtFilename.MaxLength = 100
        Me.txtFilename.Name = "txtFilename"
        Me.txtFilename.Size = New System.Drawing.Size(626, 29)
        Me.txtFilename.TabIndex = 2
        '
        'picImport
        '
        Me.picImport.BackColor = System.Drawing.SystemColors.Control
        Me.picImport.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picImport.Cursor = System.Windows.Forms.Cursors.Default
        Me.picImport.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picImport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picImport.Image = CType(resources.GetObject("picImport.Image"), System.Drawing.Image)
        Me.picImport.Location = New System.Drawing.Point(229, 6)
        Me.picImport.Name = "picImport"
        Me.picImport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picImport.Size = New System.Drawing.Size(81, 81)
        Me.picImport.TabIndex = 808
        Me.picImport.TabStop = False
        '
        'txtImport
        '
        Me.txtImport.AcceptsReturn = True
        Me.txtImport.BackColor = System.Drawing.Color.Gold
        Me.txtImport.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtImport.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtImport.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtImport.Location = New System.Drawing.Point(229, 90)
        Me.txtImport.MaxLength = 0
        Me.txtImport.Name = "txtImport"
        Me.txtImport.ReadOnly = True
        Me.txtImport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtImport.Size = New System.Drawing.Size(81, 29)
        Me.txtImport.TabIndex = 3
        Me.txtImport.Text = "Import"
        Me.txtImport.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPrior
        '
        Me.txtPrior.BackColor = System.Drawing.Color.Gold
        Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrior.Location = New System.Drawing.Point(119, 88)
        Me.txtPrior.Name = "txtPrior"
        Me.txtPrior.ReadOnly = True
        Me.txtPrior.Size = New System.Drawing.Size(81, 29)
        Me.txtPrior.TabIndex = 1
        Me.txtPrior.Text = "Prior"
        Me.txtPrior.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picPrior
        '
        Me.picPrior.Image = CType(resources.GetObject("picPrior.Image"), System.Drawing.Image)
        Me.picPrior.Location = New System.Drawing.Point(119, 6)
        Me.picPrior.Name = "picPrior"
        Me.picPrior.Size = New System.Drawing.Size(81, 81)
        Me.picPrior.TabIndex = 805
        Me.picPrior.TabStop = False
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(12, 527)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(760, 29)
        Me.txtMessage.TabIndex = 804
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(12, 89)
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
        Me.picMenu.Location = New System.Drawing.Point(12, 7)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 803
        Me.picMenu.TabStop = False
        '
        'lblImports
        '
        Me.lblImports.BackColor = System.Drawing.Color.White
        Me.lblImports.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblImports.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblImports.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblImports.Location = New System.Drawing.Point(12, 199)
        Me.lblImports.Name = "lblImports"
        Me.lblImports.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblImports.Size = New System.Drawing.Size(80, 26)
        Me.lblImports.TabIndex = 812
        Me.lblImports.Text = "Imports:"
        Me.lblImports.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtImports
        '
        Me.txtImports.BackColor = System.Drawing.Color.White
        Me.txtImports.Enabled = False
        Me.txtImports.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImports.Location = New System.Drawing.Point(119, 199)
        Me.txtImports.MaxLength = 100
        Me.txtImports.Name = "txtImports"
        Me.txtImports.Size = New System.Drawing.Size(124, 29)
        Me.txtImports.TabIndex = 811
        '
        'lblErrors
        '
        Me.lblErrors.BackColor = System.Drawing.Color.White
        Me.lblErrors.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblErrors.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblErrors.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblErrors.Location = New System.Drawing.Point(12, 163)
        Me.lblErrors.Name = "lblErrors"
        Me.lblErrors.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblErrors.Size = New System.Drawing.Size(80, 26)
        Me.lblErrors.TabIndex = 814
        Me.lblErrors.Tag = " "
        Me.lblErrors.Text = "Errors:"
        Me.lblErrors.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtErrors
        '
        Me.txtErrors.BackColor = System.Drawing.Color.White
        Me.txtErrors.Enabled = False
        Me.txtErrors.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErrors.Location = New System.Drawing.Point(119, 162)
        Me.txtErrors.MaxLength = 100
        Me.txtErrors.Name = "txtErrors"
        Me.txtErrors.Size = New System.Drawing.Size(124, 29)
        Me.txtErrors.TabIndex = 813
        '
        'frmIMSH05D
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.lblErrors)
        Me.Controls.Add(Me.txtErrors)
        Me.Controls.Add(Me.lblImports)
        Me.Controls.Add(Me.txtImports)
        Me.Controls.Add(Me.lblFilename)
        Me.Controls.Add(Me.txtFilename)
        Me.Controls.Add(Me.picImport)
        Me.Controls.Add(Me.txtImport)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH05D"
        Me.Text = "HERON - Import a Student Checklist"
        CType(Me.picImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lblFilename As Label
    Friend WithEvents txtFilename As TextBox
    Public WithEvents picImport As PictureBox
    Public WithEvents txtImport As TextBox
    Friend WithEvents txtPrior As TextBox
    Friend WithEvents picPrior As PictureBox
    Friend WithEvents txtMessage As TextBox
    Friend WithEvents txtMenu As TextBox
    Friend WithEvents picMenu As PictureBox
    Public WithEvents lblImports As Label
    Friend WithEvents txtImports As TextBox
    Public WithEvents lblErrors As Label
    Friend WithEvents txtErrors As TextBox
End Class
