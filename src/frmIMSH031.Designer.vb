<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH031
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH031))
        Me.picUpdate = New System.Windows.Forms.PictureBox()
        Me.txtUpdate = New System.Windows.Forms.TextBox()
        Me.txtPrior = New System.Windows.Forms.TextBox()
        Me.picPrior = New System.Windows.Forms.PictureBox()
        Me.lstNutrients = New System.Windows.Forms.ListView()
        Me.lblNutrients = New System.Windows.Forms.Label()
        Me.txtQuantity = New System.Windows.Forms.TextBox()
        Me.lblQuantity = New System.Windows.Forms.Label()
        Me.lblGroups = New System.Windows.Forms.Label()
        Me.txtShoppingListID = New System.Windows.Forms.TextBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.picDelete = New System.Windows.Forms.PictureBox()
        Me.txtDelete = New System.Windows.Forms.TextBox()
        Me.picAdd = New System.Windows.Forms.PictureBox()
        Me.txtAdd = New System.Windows.Forms.TextBox()
        Me.lstGroups = New System.Windows.Forms.ListBox()
        Me.lstGroupItems = New System.Windows.Forms.ListBox()
        Me.lblShoppingList = New System.Windows.Forms.Label()
        Me.txtShoppingListDesc = New System.Windows.Forms.TextBox()
        Me.txtItemDescription = New System.Windows.Forms.TextBox()
        Me.lblItemDescription = New System.Windows.Forms.Label()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picUpdate
        '
        Me.picUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.picUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.picUpdate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picUpdate.Image = CType(resources.GetObject("picUpdate.Image"), System.Drawing.Image)
        Me.picUpdate.Location = New System.Drawing.Point(364, 12)
        Me.picUpdate.Name = "picUpdate"
        Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picUpdate.Size = New System.Drawing.Size(81, 81)
        Me.picUpdate.TabIndex = 734
        Me.picUpdate.TabStop = False
        '
        'txtUpdate
        '
        Me.txtUpdate.AcceptsReturn = True
        Me.txtUpdate.BackColor = System.Drawing.Color.Gold
        Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUpdate.Location = New System.Drawing.Point(364, 93)
        Me.txtUpdate.MaxLength = 0
        Me.txtUpdate.Name = "txtUpdate"
        Me.txtUpdate.ReadOnly = True
        Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
        Me.txtUpdate.TabIndex = 9
        Me.txtUpdate.Text = "Update"
        Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPrior
        '
        Me.txtPrior.BackColor = System.Drawing.Color.Gold
        Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrior.Location = New System.Drawing.Point(98, 93)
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
        Me.picPrior.Location = New System.Drawing.Point(98, 12)
        Me.picPrior.Name = "picPrior"
        Me.picPrior.Size = New System.Drawing.Size(80, 80)
        Me.picPrior.TabIndex = 733
        Me.picPrior.TabStop = False
        '
        'lstNutrients
        '
        Me.lstNutrients.BackColor = System.Drawing.Color.Gold
        Me.lstNutrients.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstNutrients.GridLines = True
        Me.lstNutrients.HideSelection = False
        Me.lstNutrients.Location = New System.Drawing.Point(7, 255)
        Me.lstNutrients.Name = "lstNutrients"
        Me.lstNutrients.Size = New System.Drawing.Size(373, 264)
        Me.lstNutrients.TabIndex = 4
        Me.lstNutrients.UseCompatibleStateImageBehavior = False
        Me.lstNutrients.View = System.Windows.Forms.View.Details
        '
        'lblNutrients
        '
        Me.lblNutrients.BackColor = System.Drawing.Color.Silver
        Me.lblNutrients.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNutrients.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblNutrients.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNutrients.Location = New System.Drawing.Point(583, 223)
        Me.lblNutrients.Name = "lblNutrients"
        Me.lblNutrients.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNutrients.Size = New System.Drawing.Size(84, 29)
        Me.lblNutrients.TabIndex = 732
        Me.lblNutrients.Text = "Nutrients:"
        Me.lblNutrients.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtQuantity
        '
        Me.txtQuantity.AcceptsReturn = True
        Me.txtQuantity.BackColor = System.Drawing.Color.Gold
        Me.txtQuantity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtQuantity.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtQuantity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtQuantity.Location = New System.Drawing.Point(171, 216)
        Me.txtQuantity.MaxLength = 0
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtQuantity.Size = New System.Drawing.Size(114, 29)
        Me.txtQuantity.TabIndex = 3
        Me.txtQuantity.Text = " "
        '
        'lblQuantity
        '
        Me.lblQuantity.BackColor = System.Drawing.Color.Silver
        Me.lblQuantity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblQuantity.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblQuantity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQuantity.Location = New System.Drawing.Point(7, 216)
        Me.lblQuantity.Name = "lblQuantity"
        Me.lblQuantity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblQuantity.Size = New System.Drawing.Size(158, 29)
        Me.lblQuantity.TabIndex = 731
        Me.lblQuantity.Text = "Quantity:"
        Me.lblQuantity.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGroups
        '
        Me.lblGroups.BackColor = System.Drawing.Color.Silver
        Me.lblGroups.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGroups.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblGroups.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGroups.Location = New System.Drawing.Point(388, 223)
        Me.lblGroups.Name = "lblGroups"
        Me.lblGroups.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGroups.Size = New System.Drawing.Size(80, 29)
        Me.lblGroups.TabIndex = 730
        Me.lblGroups.Text = "Groups:"
        Me.lblGroups.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtShoppingListID
        '
        Me.txtShoppingListID.AcceptsReturn = True
        Me.txtShoppingListID.BackColor = System.Drawing.Color.Gray
        Me.txtShoppingListID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtShoppingListID.Font = New System.Drawing.Font("Palatino Linotype", 14.0!)
        Me.txtShoppingListID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtShoppingListID.Location = New System.Drawing.Point(689, 12)
        Me.txtShoppingListID.MaxLength = 0
        Me.txtShoppingListID.Name = "txtShoppingListID"
        Me.txtShoppingListID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtShoppingListID.Size = New System.Drawing.Size(81, 33)
        Me.txtShoppingListID.TabIndex = 728
        Me.txtShoppingListID.Text = " "
        Me.txtShoppingListID.Visible = False
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(7, 525)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(765, 29)
        Me.txtMessage.TabIndex = 727
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(7, 93)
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
        Me.picMenu.Location = New System.Drawing.Point(7, 12)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 726
        Me.picMenu.TabStop = False
        '
        'picDelete
        '
        Me.picDelete.BackColor = System.Drawing.SystemColors.Control
        Me.picDelete.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.picDelete.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picDelete.Image = CType(resources.GetObject("picDelete.Image"), System.Drawing.Image)
        Me.picDelete.Location = New System.Drawing.Point(271, 12)
        Me.picDelete.Name = "picDelete"
        Me.picDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picDelete.Size = New System.Drawing.Size(81, 81)
        Me.picDelete.TabIndex = 738
        Me.picDelete.TabStop = False
        '
        'txtDelete
        '
        Me.txtDelete.AcceptsReturn = True
        Me.txtDelete.BackColor = System.Drawing.Color.Gold
        Me.txtDelete.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDelete.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtDelete.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDelete.Location = New System.Drawing.Point(271, 93)
        Me.txtDelete.MaxLength = 0
        Me.txtDelete.Name = "txtDelete"
        Me.txtDelete.ReadOnly = True
        Me.txtDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDelete.Size = New System.Drawing.Size(81, 29)
        Me.txtDelete.TabIndex = 8
        Me.txtDelete.Text = "Delete"
        Me.txtDelete.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picAdd
        '
        Me.picAdd.BackColor = System.Drawing.SystemColors.Control
        Me.picAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.picAdd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picAdd.Image = CType(resources.GetObject("picAdd.Image"), System.Drawing.Image)
        Me.picAdd.Location = New System.Drawing.Point(184, 12)
        Me.picAdd.Name = "picAdd"
        Me.picAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picAdd.Size = New System.Drawing.Size(81, 81)
        Me.picAdd.TabIndex = 737
        Me.picAdd.TabStop = False
        '
        'txtAdd
        '
        Me.txtAdd.AcceptsReturn = True
        Me.txtAdd.BackColor = System.Drawing.Color.Gold
        Me.txtAdd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAdd.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtAdd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdd.Location = New System.Drawing.Point(184, 93)
        Me.txtAdd.MaxLength = 0
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAdd.Size = New System.Drawing.Size(81, 29)
        Me.txtAdd.TabIndex = 7
        Me.txtAdd.Text = "Add"
        Me.txtAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lstGroups
        '
        Me.lstGroups.BackColor = System.Drawing.Color.Gold
        Me.lstGroups.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstGroups.FormattingEnabled = True
        Me.lstGroups.ItemHeight = 22
        Me.lstGroups.Location = New System.Drawing.Point(388, 255)
        Me.lstGroups.Name = "lstGroups"
        Me.lstGroups.Size = New System.Drawing.Size(189, 246)
        Me.lstGroups.TabIndex = 5
        '
        'lstGroupItems
        '
        Me.lstGroupItems.BackColor = System.Drawing.Color.Gold
        Me.lstGroupItems.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstGroupItems.FormattingEnabled = True
        Me.lstGroupItems.ItemHeight = 22
        Me.lstGroupItems.Location = New System.Drawing.Point(583, 255)
        Me.lstGroupItems.Name = "lstGroupItems"
        Me.lstGroupItems.Size = New System.Drawing.Size(189, 246)
        Me.lstGroupItems.TabIndex = 6
        '
        'lblShoppingList
        '
        Me.lblShoppingList.BackColor = System.Drawing.Color.Silver
        Me.lblShoppingList.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblShoppingList.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblShoppingList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblShoppingList.Location = New System.Drawing.Point(7, 132)
        Me.lblShoppingList.Name = "lblShoppingList"
        Me.lblShoppingList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblShoppingList.Size = New System.Drawing.Size(158, 29)
        Me.lblShoppingList.TabIndex = 739
        Me.lblShoppingList.Text = "Shopping List:"
        Me.lblShoppingList.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtShoppingListDesc
        '
        Me.txtShoppingListDesc.BackColor = System.Drawing.Color.Gray
        Me.txtShoppingListDesc.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShoppingListDesc.Location = New System.Drawing.Point(171, 132)
        Me.txtShoppingListDesc.MaxLength = 100
        Me.txtShoppingListDesc.Name = "txtShoppingListDesc"
        Me.txtShoppingListDesc.ReadOnly = True
        Me.txtShoppingListDesc.Size = New System.Drawing.Size(601, 29)
        Me.txtShoppingListDesc.TabIndex = 740
        '
        'txtItemDescription
        '
        Me.txtItemDescription.AcceptsReturn = True
        Me.txtItemDescription.BackColor = System.Drawing.Color.Gold
        Me.txtItemDescription.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtItemDescription.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtItemDescription.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtItemDescription.Location = New System.Drawing.Point(171, 173)
        Me.txtItemDescription.MaxLength = 0
        Me.txtItemDescription.Name = "txtItemDescription"
        Me.txtItemDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtItemDescription.Size = New System.Drawing.Size(599, 29)
        Me.txtItemDescription.TabIndex = 2
        Me.txtItemDescription.Text = " "
        '
        'lblItemDescription
        '
        Me.lblItemDescription.BackColor = System.Drawing.Color.Silver
        Me.lblItemDescription.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblItemDescription.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblItemDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblItemDescription.Location = New System.Drawing.Point(7, 173)
        Me.lblItemDescription.Name = "lblItemDescription"
        Me.lblItemDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblItemDescription.Size = New System.Drawing.Size(158, 29)
        Me.lblItemDescription.TabIndex = 742
        Me.lblItemDescription.Text = "Item Description:"
        Me.lblItemDescription.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmIMSH031
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.txtItemDescription)
        Me.Controls.Add(Me.lblItemDescription)
        Me.Controls.Add(Me.txtShoppingListDesc)
        Me.Controls.Add(Me.lblShoppingList)
        Me.Controls.Add(Me.lstGroupItems)
        Me.Controls.Add(Me.lstGroups)
        Me.Controls.Add(Me.picDelete)
        Me.Controls.Add(Me.txtDelete)
        Me.Controls.Add(Me.picAdd)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.picUpdate)
        Me.Controls.Add(Me.txtUpdate)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.lstNutrients)
        Me.Controls.Add(Me.lblNutrients)
        Me.Controls.Add(Me.txtQuantity)
        Me.Controls.Add(Me.lblQuantity)
        Me.Controls.Add(Me.lblGroups)
        Me.Controls.Add(Me.txtShoppingListID)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH031"
        Me.Text = "HERON - Shopping List Nutrients"
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents picUpdate As System.Windows.Forms.PictureBox
    Public WithEvents txtUpdate As System.Windows.Forms.TextBox
    Friend WithEvents txtPrior As System.Windows.Forms.TextBox
    Friend WithEvents picPrior As System.Windows.Forms.PictureBox
    Friend WithEvents lstNutrients As System.Windows.Forms.ListView
    Public WithEvents lblNutrients As System.Windows.Forms.Label
    Public WithEvents txtQuantity As System.Windows.Forms.TextBox
    Public WithEvents lblQuantity As System.Windows.Forms.Label
    Public WithEvents lblGroups As System.Windows.Forms.Label
    Public WithEvents txtShoppingListID As System.Windows.Forms.TextBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Public WithEvents picDelete As System.Windows.Forms.PictureBox
    Public WithEvents txtDelete As System.Windows.Forms.TextBox
    Public WithEvents picAdd As System.Windows.Forms.PictureBox
    Public WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents lstGroups As System.Windows.Forms.ListBox
    Friend WithEvents lstGroupItems As System.Windows.Forms.ListBox
    Public WithEvents lblShoppingList As System.Windows.Forms.Label
    Friend WithEvents txtShoppingListDesc As System.Windows.Forms.TextBox
    Public WithEvents txtItemDescription As System.Windows.Forms.TextBox
    Public WithEvents lblItemDescription As System.Windows.Forms.Label
End Class
