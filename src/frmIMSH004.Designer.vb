<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH004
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH004))
        Me.lstGroupItems = New System.Windows.Forms.ListBox()
        Me.lstGroups = New System.Windows.Forms.ListBox()
        Me.lblGroups = New System.Windows.Forms.Label()
        Me.picUpdate = New System.Windows.Forms.PictureBox()
        Me.txtUpdate = New System.Windows.Forms.TextBox()
        Me.txtPrior = New System.Windows.Forms.TextBox()
        Me.picPrior = New System.Windows.Forms.PictureBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.lblNutrients = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.lblShoppingLists = New System.Windows.Forms.Label()
        Me.lstShoppingLists = New System.Windows.Forms.ListBox()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstGroupItems
        '
        Me.lstGroupItems.BackColor = System.Drawing.Color.Gold
        Me.lstGroupItems.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstGroupItems.FormattingEnabled = True
        Me.lstGroupItems.ItemHeight = 22
        Me.lstGroupItems.Location = New System.Drawing.Point(207, 181)
        Me.lstGroupItems.Name = "lstGroupItems"
        Me.lstGroupItems.Size = New System.Drawing.Size(189, 334)
        Me.lstGroupItems.TabIndex = 3
        '
        'lstGroups
        '
        Me.lstGroups.BackColor = System.Drawing.Color.Gold
        Me.lstGroups.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstGroups.FormattingEnabled = True
        Me.lstGroups.ItemHeight = 22
        Me.lstGroups.Location = New System.Drawing.Point(12, 181)
        Me.lstGroups.Name = "lstGroups"
        Me.lstGroups.Size = New System.Drawing.Size(189, 334)
        Me.lstGroups.TabIndex = 2
        '
        'lblGroups
        '
        Me.lblGroups.BackColor = System.Drawing.Color.Silver
        Me.lblGroups.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGroups.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblGroups.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGroups.Location = New System.Drawing.Point(12, 149)
        Me.lblGroups.Name = "lblGroups"
        Me.lblGroups.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGroups.Size = New System.Drawing.Size(80, 29)
        Me.lblGroups.TabIndex = 736
        Me.lblGroups.Text = "Groups:"
        Me.lblGroups.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'picUpdate
        '
        Me.picUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.picUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.picUpdate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picUpdate.Image = CType(resources.GetObject("picUpdate.Image"), System.Drawing.Image)
        Me.picUpdate.Location = New System.Drawing.Point(207, 11)
        Me.picUpdate.Name = "picUpdate"
        Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picUpdate.Size = New System.Drawing.Size(81, 81)
        Me.picUpdate.TabIndex = 746
        Me.picUpdate.TabStop = False
        '
        'txtUpdate
        '
        Me.txtUpdate.AcceptsReturn = True
        Me.txtUpdate.BackColor = System.Drawing.Color.Gold
        Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUpdate.Location = New System.Drawing.Point(207, 93)
        Me.txtUpdate.MaxLength = 0
        Me.txtUpdate.Name = "txtUpdate"
        Me.txtUpdate.ReadOnly = True
        Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
        Me.txtUpdate.TabIndex = 5
        Me.txtUpdate.Text = "Update"
        Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPrior
        '
        Me.txtPrior.BackColor = System.Drawing.Color.Gold
        Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrior.Location = New System.Drawing.Point(109, 93)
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
        Me.picPrior.Location = New System.Drawing.Point(109, 11)
        Me.picPrior.Name = "picPrior"
        Me.picPrior.Size = New System.Drawing.Size(80, 80)
        Me.picPrior.TabIndex = 745
        Me.picPrior.TabStop = False
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(12, 93)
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
        Me.picMenu.Location = New System.Drawing.Point(12, 11)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 744
        Me.picMenu.TabStop = False
        '
        'lblNutrients
        '
        Me.lblNutrients.BackColor = System.Drawing.Color.Silver
        Me.lblNutrients.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNutrients.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblNutrients.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNutrients.Location = New System.Drawing.Point(207, 149)
        Me.lblNutrients.Name = "lblNutrients"
        Me.lblNutrients.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNutrients.Size = New System.Drawing.Size(98, 29)
        Me.lblNutrients.TabIndex = 737
        Me.lblNutrients.Text = "Nutrients:"
        Me.lblNutrients.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(12, 529)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(765, 29)
        Me.txtMessage.TabIndex = 747
        '
        'lblShoppingLists
        '
        Me.lblShoppingLists.BackColor = System.Drawing.Color.Silver
        Me.lblShoppingLists.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblShoppingLists.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblShoppingLists.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblShoppingLists.Location = New System.Drawing.Point(407, 149)
        Me.lblShoppingLists.Name = "lblShoppingLists"
        Me.lblShoppingLists.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblShoppingLists.Size = New System.Drawing.Size(142, 29)
        Me.lblShoppingLists.TabIndex = 748
        Me.lblShoppingLists.Text = "Shopping Lists:"
        Me.lblShoppingLists.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lstShoppingLists
        '
        Me.lstShoppingLists.BackColor = System.Drawing.Color.Gold
        Me.lstShoppingLists.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstShoppingLists.FormattingEnabled = True
        Me.lstShoppingLists.ItemHeight = 22
        Me.lstShoppingLists.Location = New System.Drawing.Point(407, 181)
        Me.lstShoppingLists.Name = "lstShoppingLists"
        Me.lstShoppingLists.Size = New System.Drawing.Size(370, 334)
        Me.lstShoppingLists.TabIndex = 4
        '
        'frmIMSH004
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.lstShoppingLists)
        Me.Controls.Add(Me.lblShoppingLists)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.picUpdate)
        Me.Controls.Add(Me.txtUpdate)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Controls.Add(Me.lstGroupItems)
        Me.Controls.Add(Me.lstGroups)
        Me.Controls.Add(Me.lblNutrients)
        Me.Controls.Add(Me.lblGroups)
        Me.Name = "frmIMSH004"
        Me.Text = "HERON Search Shopping Lists for a Nutrient"
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstGroupItems As System.Windows.Forms.ListBox
    Friend WithEvents lstGroups As System.Windows.Forms.ListBox
    Public WithEvents lblGroups As System.Windows.Forms.Label
    Public WithEvents picUpdate As System.Windows.Forms.PictureBox
    Public WithEvents txtUpdate As System.Windows.Forms.TextBox
    Friend WithEvents txtPrior As System.Windows.Forms.TextBox
    Friend WithEvents picPrior As System.Windows.Forms.PictureBox
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Public WithEvents lblNutrients As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Public WithEvents lblShoppingLists As System.Windows.Forms.Label
    Friend WithEvents lstShoppingLists As System.Windows.Forms.ListBox
End Class
