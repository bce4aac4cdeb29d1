<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH034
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH034))
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.lblPerMillion = New System.Windows.Forms.Label()
        Me.txtIncidence = New System.Windows.Forms.TextBox()
        Me.lblCategory = New System.Windows.Forms.Label()
        Me.lblIncidence = New System.Windows.Forms.Label()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.txtGenes = New System.Windows.Forms.TextBox()
        Me.lstCategories = New System.Windows.Forms.ListBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.txtAdd = New System.Windows.Forms.TextBox()
        Me.txtPrior = New System.Windows.Forms.TextBox()
        Me.picPrior = New System.Windows.Forms.PictureBox()
        Me.picAdd = New System.Windows.Forms.PictureBox()
        Me.picGenes = New System.Windows.Forms.PictureBox()
        Me.txtAbbreviation = New System.Windows.Forms.TextBox()
        Me.lblAbbreviation = New System.Windows.Forms.Label()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGenes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(9, 520)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(761, 29)
        Me.txtMessage.TabIndex = 1313
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(9, 95)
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
        Me.picMenu.Location = New System.Drawing.Point(9, 12)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 1315
        Me.picMenu.TabStop = False
        '
        'lblPerMillion
        '
        Me.lblPerMillion.BackColor = System.Drawing.Color.Silver
        Me.lblPerMillion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPerMillion.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPerMillion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPerMillion.Location = New System.Drawing.Point(249, 178)
        Me.lblPerMillion.Name = "lblPerMillion"
        Me.lblPerMillion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPerMillion.Size = New System.Drawing.Size(99, 26)
        Me.lblPerMillion.TabIndex = 1349
        Me.lblPerMillion.Text = "per million"
        Me.lblPerMillion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtIncidence
        '
        Me.txtIncidence.AcceptsReturn = True
        Me.txtIncidence.BackColor = System.Drawing.Color.Gold
        Me.txtIncidence.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtIncidence.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIncidence.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIncidence.Location = New System.Drawing.Point(119, 178)
        Me.txtIncidence.MaxLength = 6
        Me.txtIncidence.Name = "txtIncidence"
        Me.txtIncidence.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtIncidence.Size = New System.Drawing.Size(114, 29)
        Me.txtIncidence.TabIndex = 3
        '
        'lblCategory
        '
        Me.lblCategory.BackColor = System.Drawing.Color.LightGray
        Me.lblCategory.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCategory.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCategory.Location = New System.Drawing.Point(9, 220)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCategory.Size = New System.Drawing.Size(102, 26)
        Me.lblCategory.TabIndex = 1347
        Me.lblCategory.Text = "Category:"
        Me.lblCategory.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIncidence
        '
        Me.lblIncidence.BackColor = System.Drawing.Color.Silver
        Me.lblIncidence.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblIncidence.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncidence.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIncidence.Location = New System.Drawing.Point(9, 178)
        Me.lblIncidence.Name = "lblIncidence"
        Me.lblIncidence.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIncidence.Size = New System.Drawing.Size(104, 26)
        Me.lblIncidence.TabIndex = 1346
        Me.lblIncidence.Text = "Incidence:"
        Me.lblIncidence.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDescription
        '
        Me.lblDescription.BackColor = System.Drawing.Color.Silver
        Me.lblDescription.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDescription.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDescription.Location = New System.Drawing.Point(9, 139)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDescription.Size = New System.Drawing.Size(104, 26)
        Me.lblDescription.TabIndex = 1345
        Me.lblDescription.Text = "Description:"
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGenes
        '
        Me.txtGenes.AcceptsReturn = True
        Me.txtGenes.BackColor = System.Drawing.Color.Gold
        Me.txtGenes.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGenes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtGenes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGenes.Location = New System.Drawing.Point(323, 94)
        Me.txtGenes.MaxLength = 0
        Me.txtGenes.Name = "txtGenes"
        Me.txtGenes.ReadOnly = True
        Me.txtGenes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGenes.Size = New System.Drawing.Size(81, 29)
        Me.txtGenes.TabIndex = 6
        Me.txtGenes.Text = "Genes"
        Me.txtGenes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lstCategories
        '
        Me.lstCategories.BackColor = System.Drawing.Color.Gold
        Me.lstCategories.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstCategories.FormattingEnabled = True
        Me.lstCategories.ItemHeight = 22
        Me.lstCategories.Location = New System.Drawing.Point(119, 220)
        Me.lstCategories.Name = "lstCategories"
        Me.lstCategories.Size = New System.Drawing.Size(651, 268)
        Me.lstCategories.TabIndex = 4
        '
        'txtDescription
        '
        Me.txtDescription.AcceptsReturn = True
        Me.txtDescription.BackColor = System.Drawing.Color.Gold
        Me.txtDescription.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDescription.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDescription.Location = New System.Drawing.Point(119, 139)
        Me.txtDescription.MaxLength = 0
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDescription.Size = New System.Drawing.Size(652, 29)
        Me.txtDescription.TabIndex = 2
        '
        'txtAdd
        '
        Me.txtAdd.AcceptsReturn = True
        Me.txtAdd.BackColor = System.Drawing.Color.Gold
        Me.txtAdd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAdd.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtAdd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdd.Location = New System.Drawing.Point(221, 94)
        Me.txtAdd.MaxLength = 0
        Me.txtAdd.Multiline = True
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAdd.Size = New System.Drawing.Size(81, 33)
        Me.txtAdd.TabIndex = 5
        Me.txtAdd.Text = "Add"
        Me.txtAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPrior
        '
        Me.txtPrior.BackColor = System.Drawing.Color.Gold
        Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrior.Location = New System.Drawing.Point(121, 94)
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
        Me.picPrior.Location = New System.Drawing.Point(122, 12)
        Me.picPrior.Name = "picPrior"
        Me.picPrior.Size = New System.Drawing.Size(80, 80)
        Me.picPrior.TabIndex = 1350
        Me.picPrior.TabStop = False
        '
        'picAdd
        '
        Me.picAdd.BackColor = System.Drawing.SystemColors.Control
        Me.picAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.picAdd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picAdd.Image = CType(resources.GetObject("picAdd.Image"), System.Drawing.Image)
        Me.picAdd.Location = New System.Drawing.Point(221, 12)
        Me.picAdd.Name = "picAdd"
        Me.picAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picAdd.Size = New System.Drawing.Size(81, 81)
        Me.picAdd.TabIndex = 1351
        Me.picAdd.TabStop = False
        '
        'picGenes
        '
        Me.picGenes.BackColor = System.Drawing.SystemColors.Control
        Me.picGenes.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picGenes.Cursor = System.Windows.Forms.Cursors.Default
        Me.picGenes.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picGenes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picGenes.Image = CType(resources.GetObject("picGenes.Image"), System.Drawing.Image)
        Me.picGenes.Location = New System.Drawing.Point(323, 12)
        Me.picGenes.Name = "picGenes"
        Me.picGenes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picGenes.Size = New System.Drawing.Size(81, 81)
        Me.picGenes.TabIndex = 1352
        Me.picGenes.TabStop = False
        '
        'txtAbbreviation
        '
        Me.txtAbbreviation.AcceptsReturn = True
        Me.txtAbbreviation.BackColor = System.Drawing.Color.Gold
        Me.txtAbbreviation.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAbbreviation.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAbbreviation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAbbreviation.Location = New System.Drawing.Point(562, 179)
        Me.txtAbbreviation.MaxLength = 8
        Me.txtAbbreviation.Name = "txtAbbreviation"
        Me.txtAbbreviation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAbbreviation.Size = New System.Drawing.Size(114, 29)
        Me.txtAbbreviation.TabIndex = 1353
        '
        'lblAbbreviation
        '
        Me.lblAbbreviation.BackColor = System.Drawing.Color.Silver
        Me.lblAbbreviation.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAbbreviation.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbbreviation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAbbreviation.Location = New System.Drawing.Point(424, 179)
        Me.lblAbbreviation.Name = "lblAbbreviation"
        Me.lblAbbreviation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAbbreviation.Size = New System.Drawing.Size(132, 26)
        Me.lblAbbreviation.TabIndex = 1354
        Me.lblAbbreviation.Text = "Abbreviation:"
        Me.lblAbbreviation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmIMSH034
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.txtAbbreviation)
        Me.Controls.Add(Me.lblAbbreviation)
        Me.Controls.Add(Me.picGenes)
        Me.Controls.Add(Me.picAdd)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.lblPerMillion)
        Me.Controls.Add(Me.txtIncidence)
        Me.Controls.Add(Me.lblCategory)
        Me.Controls.Add(Me.lblIncidence)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.txtGenes)
        Me.Controls.Add(Me.lstCategories)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Controls.Add(Me.txtMessage)
        Me.Name = "frmIMSH034"
        Me.Text = "HERON - Add a Syndrome"
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGenes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Public WithEvents lblPerMillion As System.Windows.Forms.Label
    Public WithEvents txtIncidence As System.Windows.Forms.TextBox
    Public WithEvents lblCategory As System.Windows.Forms.Label
    Public WithEvents lblIncidence As System.Windows.Forms.Label
    Public WithEvents lblDescription As System.Windows.Forms.Label
    Public WithEvents txtGenes As System.Windows.Forms.TextBox
    Friend WithEvents lstCategories As System.Windows.Forms.ListBox
    Public WithEvents txtDescription As System.Windows.Forms.TextBox
    Public WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents txtPrior As System.Windows.Forms.TextBox
    Friend WithEvents picPrior As System.Windows.Forms.PictureBox
    Public WithEvents picAdd As System.Windows.Forms.PictureBox
    Public WithEvents picGenes As System.Windows.Forms.PictureBox
    Public WithEvents txtAbbreviation As System.Windows.Forms.TextBox
    Public WithEvents lblAbbreviation As System.Windows.Forms.Label
End Class
