<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH05A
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH05A))
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.txtPrior = New System.Windows.Forms.TextBox()
        Me.picPrior = New System.Windows.Forms.PictureBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.picAdd = New System.Windows.Forms.PictureBox()
        Me.txtAdd = New System.Windows.Forms.TextBox()
        Me.lstMartialArts = New System.Windows.Forms.ListBox()
        Me.lblMartialArt = New System.Windows.Forms.Label()
        Me.lstLanguages = New System.Windows.Forms.ListBox()
        Me.lblLanguage = New System.Windows.Forms.Label()
        Me.lstChecklistTypes = New System.Windows.Forms.ListBox()
        Me.lblChecklistType = New System.Windows.Forms.Label()
        Me.lblSequence = New System.Windows.Forms.Label()
        Me.txtSequence = New System.Windows.Forms.TextBox()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.txtMessage.TabIndex = 770
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(12, 89)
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
        Me.picMenu.Location = New System.Drawing.Point(12, 7)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 769
        Me.picMenu.TabStop = False
        '
        'txtPrior
        '
        Me.txtPrior.BackColor = System.Drawing.Color.Gold
        Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrior.Location = New System.Drawing.Point(119, 89)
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
        Me.picPrior.TabIndex = 772
        Me.picPrior.TabStop = False
        '
        'lblDescription
        '
        Me.lblDescription.BackColor = System.Drawing.Color.White
        Me.lblDescription.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDescription.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDescription.Location = New System.Drawing.Point(12, 489)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDescription.Size = New System.Drawing.Size(101, 26)
        Me.lblDescription.TabIndex = 774
        Me.lblDescription.Text = "Description:"
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescription
        '
        Me.txtDescription.BackColor = System.Drawing.Color.Gold
        Me.txtDescription.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(119, 488)
        Me.txtDescription.MaxLength = 100
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(653, 29)
        Me.txtDescription.TabIndex = 5
        '
        'picAdd
        '
        Me.picAdd.BackColor = System.Drawing.SystemColors.Control
        Me.picAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.picAdd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picAdd.Image = CType(resources.GetObject("picAdd.Image"), System.Drawing.Image)
        Me.picAdd.Location = New System.Drawing.Point(221, 6)
        Me.picAdd.Name = "picAdd"
        Me.picAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picAdd.Size = New System.Drawing.Size(81, 81)
        Me.picAdd.TabIndex = 776
        Me.picAdd.TabStop = False
        '
        'txtAdd
        '
        Me.txtAdd.AcceptsReturn = True
        Me.txtAdd.BackColor = System.Drawing.Color.Gold
        Me.txtAdd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAdd.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtAdd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdd.Location = New System.Drawing.Point(221, 89)
        Me.txtAdd.MaxLength = 0
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAdd.Size = New System.Drawing.Size(81, 29)
        Me.txtAdd.TabIndex = 7
        Me.txtAdd.Text = "Add"
        Me.txtAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lstMartialArts
        '
        Me.lstMartialArts.BackColor = System.Drawing.Color.Gold
        Me.lstMartialArts.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstMartialArts.FormattingEnabled = True
        Me.lstMartialArts.ItemHeight = 22
        Me.lstMartialArts.Location = New System.Drawing.Point(12, 175)
        Me.lstMartialArts.Name = "lstMartialArts"
        Me.lstMartialArts.Size = New System.Drawing.Size(171, 268)
        Me.lstMartialArts.TabIndex = 2
        '
        'lblMartialArt
        '
        Me.lblMartialArt.BackColor = System.Drawing.Color.White
        Me.lblMartialArt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMartialArt.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblMartialArt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMartialArt.Location = New System.Drawing.Point(12, 136)
        Me.lblMartialArt.Name = "lblMartialArt"
        Me.lblMartialArt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMartialArt.Size = New System.Drawing.Size(105, 33)
        Me.lblMartialArt.TabIndex = 778
        Me.lblMartialArt.Text = "Martial Art:"
        Me.lblMartialArt.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lstLanguages
        '
        Me.lstLanguages.BackColor = System.Drawing.Color.Gold
        Me.lstLanguages.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstLanguages.FormattingEnabled = True
        Me.lstLanguages.ItemHeight = 22
        Me.lstLanguages.Location = New System.Drawing.Point(198, 175)
        Me.lstLanguages.Name = "lstLanguages"
        Me.lstLanguages.Size = New System.Drawing.Size(171, 268)
        Me.lstLanguages.TabIndex = 3
        '
        'lblLanguage
        '
        Me.lblLanguage.BackColor = System.Drawing.Color.White
        Me.lblLanguage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLanguage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblLanguage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLanguage.Location = New System.Drawing.Point(198, 136)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLanguage.Size = New System.Drawing.Size(105, 33)
        Me.lblLanguage.TabIndex = 780
        Me.lblLanguage.Text = "Language:"
        Me.lblLanguage.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lstChecklistTypes
        '
        Me.lstChecklistTypes.BackColor = System.Drawing.Color.Gold
        Me.lstChecklistTypes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstChecklistTypes.FormattingEnabled = True
        Me.lstChecklistTypes.ItemHeight = 22
        Me.lstChecklistTypes.Location = New System.Drawing.Point(375, 175)
        Me.lstChecklistTypes.Name = "lstChecklistTypes"
        Me.lstChecklistTypes.Size = New System.Drawing.Size(397, 268)
        Me.lstChecklistTypes.TabIndex = 6
        '
        'lblChecklistType
        '
        Me.lblChecklistType.BackColor = System.Drawing.Color.White
        Me.lblChecklistType.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblChecklistType.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblChecklistType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblChecklistType.Location = New System.Drawing.Point(375, 136)
        Me.lblChecklistType.Name = "lblChecklistType"
        Me.lblChecklistType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblChecklistType.Size = New System.Drawing.Size(136, 33)
        Me.lblChecklistType.TabIndex = 782
        Me.lblChecklistType.Text = "Checklist Type:"
        Me.lblChecklistType.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSequence
        '
        Me.lblSequence.BackColor = System.Drawing.Color.White
        Me.lblSequence.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSequence.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblSequence.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSequence.Location = New System.Drawing.Point(12, 449)
        Me.lblSequence.Name = "lblSequence"
        Me.lblSequence.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSequence.Size = New System.Drawing.Size(101, 26)
        Me.lblSequence.TabIndex = 783
        Me.lblSequence.Text = "Sequence:"
        Me.lblSequence.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSequence
        '
        Me.txtSequence.BackColor = System.Drawing.Color.Gold
        Me.txtSequence.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSequence.Location = New System.Drawing.Point(119, 449)
        Me.txtSequence.MaxLength = 3
        Me.txtSequence.Name = "txtSequence"
        Me.txtSequence.Size = New System.Drawing.Size(64, 29)
        Me.txtSequence.TabIndex = 4
        '
        'frmIMSH05A
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.txtSequence)
        Me.Controls.Add(Me.lblSequence)
        Me.Controls.Add(Me.lstChecklistTypes)
        Me.Controls.Add(Me.lblChecklistType)
        Me.Controls.Add(Me.lstLanguages)
        Me.Controls.Add(Me.lblLanguage)
        Me.Controls.Add(Me.lstMartialArts)
        Me.Controls.Add(Me.lblMartialArt)
        Me.Controls.Add(Me.picAdd)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH05A"
        Me.Text = "HERON - Add a student checklist"
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtMessage As TextBox
    Friend WithEvents txtMenu As TextBox
    Friend WithEvents picMenu As PictureBox
    Friend WithEvents txtPrior As TextBox
    Friend WithEvents picPrior As PictureBox
    Public WithEvents lblDescription As Label
    Friend WithEvents txtDescription As TextBox
    Public WithEvents picAdd As PictureBox
    Public WithEvents txtAdd As TextBox
    Friend WithEvents lstMartialArts As ListBox
    Public WithEvents lblMartialArt As Label
    Friend WithEvents lstLanguages As ListBox
    Public WithEvents lblLanguage As Label
    Friend WithEvents lstChecklistTypes As ListBox
    Public WithEvents lblChecklistType As Label
    Public WithEvents lblSequence As Label
    Friend WithEvents txtSequence As TextBox
End Class
