<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmIMSH026
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH026))
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtPrior = New System.Windows.Forms.TextBox()
        Me.picPrior = New System.Windows.Forms.PictureBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.txtLoad = New System.Windows.Forms.TextBox()
        Me.picCodes = New System.Windows.Forms.PictureBox()
        Me.txtCodes = New System.Windows.Forms.TextBox()
        Me.txtRefresh = New System.Windows.Forms.TextBox()
        Me.picRefresh = New System.Windows.Forms.PictureBox()
        Me.lstValues = New System.Windows.Forms.ListView()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCodes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(11, 525)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(761, 29)
        Me.txtMessage.TabIndex = 681
        '
        'txtPrior
        '
        Me.txtPrior.BackColor = System.Drawing.Color.Gold
        Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrior.Location = New System.Drawing.Point(11, 216)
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
        Me.picPrior.Location = New System.Drawing.Point(11, 134)
        Me.picPrior.Name = "picPrior"
        Me.picPrior.Size = New System.Drawing.Size(80, 80)
        Me.picPrior.TabIndex = 680
        Me.picPrior.TabStop = False
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(11, 95)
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
        Me.picMenu.Location = New System.Drawing.Point(10, 12)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 679
        Me.picMenu.TabStop = False
        '
        'txtLoad
        '
        Me.txtLoad.AcceptsReturn = True
        Me.txtLoad.BackColor = System.Drawing.Color.Gold
        Me.txtLoad.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLoad.Font = New System.Drawing.Font("Palatino Linotype", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtLoad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLoad.Location = New System.Drawing.Point(11, 498)
        Me.txtLoad.MaxLength = 0
        Me.txtLoad.Name = "txtLoad"
        Me.txtLoad.ReadOnly = True
        Me.txtLoad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLoad.Size = New System.Drawing.Size(81, 25)
        Me.txtLoad.TabIndex = 4
        Me.txtLoad.Text = "Load"
        Me.txtLoad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picCodes
        '
        Me.picCodes.BackColor = System.Drawing.SystemColors.Control
        Me.picCodes.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCodes.Cursor = System.Windows.Forms.Cursors.Default
        Me.picCodes.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picCodes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picCodes.Image = CType(resources.GetObject("picCodes.Image"), System.Drawing.Image)
        Me.picCodes.Location = New System.Drawing.Point(11, 255)
        Me.picCodes.Name = "picCodes"
        Me.picCodes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picCodes.Size = New System.Drawing.Size(81, 81)
        Me.picCodes.TabIndex = 1307
        Me.picCodes.TabStop = False
        '
        'txtCodes
        '
        Me.txtCodes.AcceptsReturn = True
        Me.txtCodes.BackColor = System.Drawing.Color.Gold
        Me.txtCodes.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCodes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtCodes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCodes.Location = New System.Drawing.Point(11, 338)
        Me.txtCodes.MaxLength = 0
        Me.txtCodes.Name = "txtCodes"
        Me.txtCodes.ReadOnly = True
        Me.txtCodes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCodes.Size = New System.Drawing.Size(81, 29)
        Me.txtCodes.TabIndex = 2
        Me.txtCodes.Text = "Codes"
        Me.txtCodes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRefresh
        '
        Me.txtRefresh.AcceptsReturn = True
        Me.txtRefresh.BackColor = System.Drawing.Color.Gold
        Me.txtRefresh.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRefresh.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtRefresh.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRefresh.Location = New System.Drawing.Point(11, 463)
        Me.txtRefresh.MaxLength = 0
        Me.txtRefresh.Multiline = True
        Me.txtRefresh.Name = "txtRefresh"
        Me.txtRefresh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRefresh.Size = New System.Drawing.Size(81, 29)
        Me.txtRefresh.TabIndex = 3
        Me.txtRefresh.Text = "Refresh"
        '
        'picRefresh
        '
        Me.picRefresh.BackColor = System.Drawing.SystemColors.Control
        Me.picRefresh.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picRefresh.Cursor = System.Windows.Forms.Cursors.Default
        Me.picRefresh.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picRefresh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picRefresh.Image = CType(resources.GetObject("picRefresh.Image"), System.Drawing.Image)
        Me.picRefresh.Location = New System.Drawing.Point(11, 377)
        Me.picRefresh.Name = "picRefresh"
        Me.picRefresh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picRefresh.Size = New System.Drawing.Size(81, 84)
        Me.picRefresh.TabIndex = 1306
        Me.picRefresh.TabStop = False
        '
        'lstValues
        '
        Me.lstValues.BackColor = System.Drawing.Color.White
        Me.lstValues.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstValues.FullRowSelect = True
        Me.lstValues.HideSelection = False
        Me.lstValues.Location = New System.Drawing.Point(104, 11)
        Me.lstValues.MultiSelect = False
        Me.lstValues.Name = "lstValues"
        Me.lstValues.Size = New System.Drawing.Size(668, 508)
        Me.lstValues.TabIndex = 1308
        Me.lstValues.UseCompatibleStateImageBehavior = False
        Me.lstValues.View = System.Windows.Forms.View.Details
        '
        'frmIMSH026
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.lstValues)
        Me.Controls.Add(Me.txtLoad)
        Me.Controls.Add(Me.picCodes)
        Me.Controls.Add(Me.txtCodes)
        Me.Controls.Add(Me.txtRefresh)
        Me.Controls.Add(Me.picRefresh)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH026"
        Me.Text = "HERON - Forms Lines of Code"
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCodes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents txtPrior As System.Windows.Forms.TextBox
    Friend WithEvents picPrior As System.Windows.Forms.PictureBox
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Public WithEvents txtLoad As TextBox
    Public WithEvents picCodes As PictureBox
    Public WithEvents txtCodes As TextBox
    Public WithEvents txtRefresh As TextBox
    Public WithEvents picRefresh As PictureBox
    Friend WithEvents lstValues As ListView
End Class
