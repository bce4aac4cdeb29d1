<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH041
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH041))
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.txtUserID = New System.Windows.Forms.TextBox()
        Me.txtReturn = New System.Windows.Forms.TextBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.txtSyndromeID = New System.Windows.Forms.TextBox()
        Me.picPrior = New System.Windows.Forms.PictureBox()
        Me.txtPrior = New System.Windows.Forms.TextBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.picDelete = New System.Windows.Forms.PictureBox()
        Me.txtDelete = New System.Windows.Forms.TextBox()
        Me.picAdd = New System.Windows.Forms.PictureBox()
        Me.txtAdd = New System.Windows.Forms.TextBox()
        Me.lblSyndrome = New System.Windows.Forms.Label()
        Me.lblUser = New System.Windows.Forms.Label()
        Me.lblUserHas = New System.Windows.Forms.Label()
        Me.lstUserGenes = New System.Windows.Forms.ListBox()
        Me.lblGenes = New System.Windows.Forms.Label()
        Me.lstGenes = New System.Windows.Forms.ListBox()
        Me.txtCategoryCode = New System.Windows.Forms.TextBox()
        Me.txtCategory = New System.Windows.Forms.TextBox()
        Me.lblCategory = New System.Windows.Forms.Label()
        Me.picChanges = New System.Windows.Forms.PictureBox()
        Me.txtChanges = New System.Windows.Forms.TextBox()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picChanges, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtUserName
        '
        Me.txtUserName.BackColor = System.Drawing.Color.White
        Me.txtUserName.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtUserName.Location = New System.Drawing.Point(152, 144)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.ReadOnly = True
        Me.txtUserName.Size = New System.Drawing.Size(620, 29)
        Me.txtUserName.TabIndex = 682
        '
        'txtUserID
        '
        Me.txtUserID.BackColor = System.Drawing.Color.White
        Me.txtUserID.Font = New System.Drawing.Font("Palatino Linotype", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtUserID.Location = New System.Drawing.Point(23, 442)
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.ReadOnly = True
        Me.txtUserID.Size = New System.Drawing.Size(81, 33)
        Me.txtUserID.TabIndex = 681
        Me.txtUserID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserID.Visible = False
        '
        'txtReturn
        '
        Me.txtReturn.BackColor = System.Drawing.Color.White
        Me.txtReturn.Font = New System.Drawing.Font("Palatino Linotype", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtReturn.Location = New System.Drawing.Point(23, 481)
        Me.txtReturn.Name = "txtReturn"
        Me.txtReturn.ReadOnly = True
        Me.txtReturn.Size = New System.Drawing.Size(81, 33)
        Me.txtReturn.TabIndex = 680
        Me.txtReturn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtReturn.Visible = False
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(23, 92)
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
        Me.picMenu.Location = New System.Drawing.Point(23, 9)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 679
        Me.picMenu.TabStop = False
        '
        'txtDescription
        '
        Me.txtDescription.BackColor = System.Drawing.Color.White
        Me.txtDescription.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtDescription.Location = New System.Drawing.Point(152, 214)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ReadOnly = True
        Me.txtDescription.Size = New System.Drawing.Size(620, 29)
        Me.txtDescription.TabIndex = 684
        '
        'txtSyndromeID
        '
        Me.txtSyndromeID.BackColor = System.Drawing.Color.White
        Me.txtSyndromeID.Font = New System.Drawing.Font("Palatino Linotype", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtSyndromeID.Location = New System.Drawing.Point(23, 403)
        Me.txtSyndromeID.Name = "txtSyndromeID"
        Me.txtSyndromeID.ReadOnly = True
        Me.txtSyndromeID.Size = New System.Drawing.Size(81, 33)
        Me.txtSyndromeID.TabIndex = 683
        Me.txtSyndromeID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSyndromeID.Visible = False
        '
        'picPrior
        '
        Me.picPrior.Image = CType(resources.GetObject("picPrior.Image"), System.Drawing.Image)
        Me.picPrior.Location = New System.Drawing.Point(120, 9)
        Me.picPrior.Name = "picPrior"
        Me.picPrior.Size = New System.Drawing.Size(80, 80)
        Me.picPrior.TabIndex = 1362
        Me.picPrior.TabStop = False
        '
        'txtPrior
        '
        Me.txtPrior.BackColor = System.Drawing.Color.Gold
        Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrior.Location = New System.Drawing.Point(120, 92)
        Me.txtPrior.Name = "txtPrior"
        Me.txtPrior.ReadOnly = True
        Me.txtPrior.Size = New System.Drawing.Size(81, 29)
        Me.txtPrior.TabIndex = 1
        Me.txtPrior.Text = "Prior"
        Me.txtPrior.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(23, 522)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(748, 29)
        Me.txtMessage.TabIndex = 1367
        '
        'picDelete
        '
        Me.picDelete.BackColor = System.Drawing.SystemColors.Control
        Me.picDelete.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.picDelete.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picDelete.Image = CType(resources.GetObject("picDelete.Image"), System.Drawing.Image)
        Me.picDelete.Location = New System.Drawing.Point(314, 9)
        Me.picDelete.Name = "picDelete"
        Me.picDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picDelete.Size = New System.Drawing.Size(81, 81)
        Me.picDelete.TabIndex = 1369
        Me.picDelete.TabStop = False
        '
        'txtDelete
        '
        Me.txtDelete.AcceptsReturn = True
        Me.txtDelete.BackColor = System.Drawing.Color.Gold
        Me.txtDelete.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDelete.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtDelete.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDelete.Location = New System.Drawing.Point(314, 92)
        Me.txtDelete.MaxLength = 0
        Me.txtDelete.Name = "txtDelete"
        Me.txtDelete.ReadOnly = True
        Me.txtDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDelete.Size = New System.Drawing.Size(81, 29)
        Me.txtDelete.TabIndex = 5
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
        Me.picAdd.Location = New System.Drawing.Point(217, 9)
        Me.picAdd.Name = "picAdd"
        Me.picAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picAdd.Size = New System.Drawing.Size(81, 81)
        Me.picAdd.TabIndex = 1371
        Me.picAdd.TabStop = False
        '
        'txtAdd
        '
        Me.txtAdd.AcceptsReturn = True
        Me.txtAdd.BackColor = System.Drawing.Color.Gold
        Me.txtAdd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAdd.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtAdd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdd.Location = New System.Drawing.Point(217, 92)
        Me.txtAdd.MaxLength = 0
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.ReadOnly = True
        Me.txtAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAdd.Size = New System.Drawing.Size(81, 29)
        Me.txtAdd.TabIndex = 4
        Me.txtAdd.Text = "Add"
        Me.txtAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSyndrome
        '
        Me.lblSyndrome.BackColor = System.Drawing.Color.Silver
        Me.lblSyndrome.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSyndrome.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSyndrome.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSyndrome.Location = New System.Drawing.Point(24, 214)
        Me.lblSyndrome.Name = "lblSyndrome"
        Me.lblSyndrome.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSyndrome.Size = New System.Drawing.Size(123, 26)
        Me.lblSyndrome.TabIndex = 1373
        Me.lblSyndrome.Text = "Syndrome:"
        Me.lblSyndrome.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUser
        '
        Me.lblUser.BackColor = System.Drawing.Color.Silver
        Me.lblUser.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUser.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUser.Location = New System.Drawing.Point(23, 144)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUser.Size = New System.Drawing.Size(125, 26)
        Me.lblUser.TabIndex = 1372
        Me.lblUser.Text = "User:"
        Me.lblUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserHas
        '
        Me.lblUserHas.BackColor = System.Drawing.Color.Silver
        Me.lblUserHas.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUserHas.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblUserHas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUserHas.Location = New System.Drawing.Point(375, 249)
        Me.lblUserHas.Name = "lblUserHas"
        Me.lblUserHas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUserHas.Size = New System.Drawing.Size(124, 26)
        Me.lblUserHas.TabIndex = 1374
        Me.lblUserHas.Text = "User has:"
        Me.lblUserHas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstUserGenes
        '
        Me.lstUserGenes.BackColor = System.Drawing.Color.Gold
        Me.lstUserGenes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstUserGenes.FormattingEnabled = True
        Me.lstUserGenes.ItemHeight = 22
        Me.lstUserGenes.Location = New System.Drawing.Point(505, 249)
        Me.lstUserGenes.Name = "lstUserGenes"
        Me.lstUserGenes.Size = New System.Drawing.Size(266, 268)
        Me.lstUserGenes.TabIndex = 3
        '
        'lblGenes
        '
        Me.lblGenes.BackColor = System.Drawing.Color.Silver
        Me.lblGenes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGenes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblGenes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGenes.Location = New System.Drawing.Point(23, 249)
        Me.lblGenes.Name = "lblGenes"
        Me.lblGenes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGenes.Size = New System.Drawing.Size(123, 26)
        Me.lblGenes.TabIndex = 1375
        Me.lblGenes.Text = "Genes:"
        Me.lblGenes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstGenes
        '
        Me.lstGenes.BackColor = System.Drawing.Color.Gold
        Me.lstGenes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstGenes.FormattingEnabled = True
        Me.lstGenes.ItemHeight = 22
        Me.lstGenes.Location = New System.Drawing.Point(152, 249)
        Me.lstGenes.Name = "lstGenes"
        Me.lstGenes.Size = New System.Drawing.Size(217, 268)
        Me.lstGenes.TabIndex = 2
        '
        'txtCategoryCode
        '
        Me.txtCategoryCode.BackColor = System.Drawing.Color.White
        Me.txtCategoryCode.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCategoryCode.Location = New System.Drawing.Point(23, 368)
        Me.txtCategoryCode.MaxLength = 100
        Me.txtCategoryCode.Name = "txtCategoryCode"
        Me.txtCategoryCode.ReadOnly = True
        Me.txtCategoryCode.Size = New System.Drawing.Size(81, 29)
        Me.txtCategoryCode.TabIndex = 1378
        Me.txtCategoryCode.Visible = False
        '
        'txtCategory
        '
        Me.txtCategory.BackColor = System.Drawing.Color.White
        Me.txtCategory.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCategory.Location = New System.Drawing.Point(152, 180)
        Me.txtCategory.MaxLength = 100
        Me.txtCategory.Name = "txtCategory"
        Me.txtCategory.ReadOnly = True
        Me.txtCategory.Size = New System.Drawing.Size(620, 29)
        Me.txtCategory.TabIndex = 1377
        '
        'lblCategory
        '
        Me.lblCategory.BackColor = System.Drawing.Color.Silver
        Me.lblCategory.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCategory.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCategory.Location = New System.Drawing.Point(24, 179)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCategory.Size = New System.Drawing.Size(124, 30)
        Me.lblCategory.TabIndex = 1376
        Me.lblCategory.Text = "Category:"
        Me.lblCategory.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picChanges
        '
        Me.picChanges.BackColor = System.Drawing.SystemColors.Control
        Me.picChanges.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picChanges.Cursor = System.Windows.Forms.Cursors.Default
        Me.picChanges.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picChanges.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picChanges.Image = CType(resources.GetObject("picChanges.Image"), System.Drawing.Image)
        Me.picChanges.Location = New System.Drawing.Point(411, 9)
        Me.picChanges.Name = "picChanges"
        Me.picChanges.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picChanges.Size = New System.Drawing.Size(81, 81)
        Me.picChanges.TabIndex = 1380
        Me.picChanges.TabStop = False
        '
        'txtChanges
        '
        Me.txtChanges.AcceptsReturn = True
        Me.txtChanges.BackColor = System.Drawing.Color.Gold
        Me.txtChanges.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChanges.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtChanges.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtChanges.Location = New System.Drawing.Point(411, 92)
        Me.txtChanges.MaxLength = 0
        Me.txtChanges.Name = "txtChanges"
        Me.txtChanges.ReadOnly = True
        Me.txtChanges.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtChanges.Size = New System.Drawing.Size(81, 29)
        Me.txtChanges.TabIndex = 6
        Me.txtChanges.Text = "Changes"
        Me.txtChanges.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmIMSH041
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.picChanges)
        Me.Controls.Add(Me.txtChanges)
        Me.Controls.Add(Me.txtCategoryCode)
        Me.Controls.Add(Me.txtCategory)
        Me.Controls.Add(Me.lblCategory)
        Me.Controls.Add(Me.lstGenes)
        Me.Controls.Add(Me.lblGenes)
        Me.Controls.Add(Me.lstUserGenes)
        Me.Controls.Add(Me.lblUserHas)
        Me.Controls.Add(Me.lblSyndrome)
        Me.Controls.Add(Me.lblUser)
        Me.Controls.Add(Me.picAdd)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.picDelete)
        Me.Controls.Add(Me.txtDelete)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtSyndromeID)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.txtUserID)
        Me.Controls.Add(Me.txtReturn)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH041"
        Me.Text = "HERON User Genes"
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picChanges, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents txtUserID As System.Windows.Forms.TextBox
    Friend WithEvents txtReturn As System.Windows.Forms.TextBox
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtSyndromeID As System.Windows.Forms.TextBox
    Friend WithEvents picPrior As Windows.Forms.PictureBox
    Friend WithEvents txtPrior As Windows.Forms.TextBox
    Friend WithEvents txtMessage As Windows.Forms.TextBox
    Public WithEvents picDelete As System.Windows.Forms.PictureBox
    Public WithEvents txtDelete As System.Windows.Forms.TextBox
    Public WithEvents picAdd As System.Windows.Forms.PictureBox
    Public WithEvents txtAdd As System.Windows.Forms.TextBox
    Public WithEvents lblSyndrome As System.Windows.Forms.Label
    Public WithEvents lblUser As System.Windows.Forms.Label
    Public WithEvents lblUserHas As System.Windows.Forms.Label
    Friend WithEvents lstUserGenes As System.Windows.Forms.ListBox
    Public WithEvents lblGenes As System.Windows.Forms.Label
    Friend WithEvents lstGenes As System.Windows.Forms.ListBox
    Friend WithEvents txtCategoryCode As Windows.Forms.TextBox
    Friend WithEvents txtCategory As Windows.Forms.TextBox
    Public WithEvents lblCategory As Windows.Forms.Label
    Public WithEvents picChanges As Windows.Forms.PictureBox
    Public WithEvents txtChanges As Windows.Forms.TextBox
End Class
