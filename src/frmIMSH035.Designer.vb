<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH035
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH035))
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.txtSyndromeID = New System.Windows.Forms.TextBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.lblSyndrome = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.picAdd = New System.Windows.Forms.PictureBox()
        Me.picPrior = New System.Windows.Forms.PictureBox()
        Me.txtAdd = New System.Windows.Forms.TextBox()
        Me.txtPrior = New System.Windows.Forms.TextBox()
        Me.picDelete = New System.Windows.Forms.PictureBox()
        Me.txtDelete = New System.Windows.Forms.TextBox()
        Me.lblChromosome0 = New System.Windows.Forms.Label()
        Me.lblRange = New System.Windows.Forms.Label()
        Me.lblChromosome = New System.Windows.Forms.Label()
        Me.txtChromosome = New System.Windows.Forms.TextBox()
        Me.lstGenes = New System.Windows.Forms.ListView()
        Me.lblGenes = New System.Windows.Forms.Label()
        Me.lstTypes = New System.Windows.Forms.ListBox()
        Me.lblType = New System.Windows.Forms.Label()
        Me.txtRegion = New System.Windows.Forms.TextBox()
        Me.lblRegion = New System.Windows.Forms.Label()
        Me.txtOnset = New System.Windows.Forms.TextBox()
        Me.txtGene = New System.Windows.Forms.TextBox()
        Me.lblGene = New System.Windows.Forms.Label()
        Me.lblOnset = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtDescription
        '
        Me.txtDescription.BackColor = System.Drawing.Color.Gray
        Me.txtDescription.Font = New System.Drawing.Font("Palatino Linotype", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtDescription.Location = New System.Drawing.Point(210, 15)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ReadOnly = True
        Me.txtDescription.Size = New System.Drawing.Size(562, 33)
        Me.txtDescription.TabIndex = 682
        '
        'txtSyndromeID
        '
        Me.txtSyndromeID.BackColor = System.Drawing.Color.Gold
        Me.txtSyndromeID.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtSyndromeID.Location = New System.Drawing.Point(482, 170)
        Me.txtSyndromeID.Name = "txtSyndromeID"
        Me.txtSyndromeID.ReadOnly = True
        Me.txtSyndromeID.Size = New System.Drawing.Size(81, 29)
        Me.txtSyndromeID.TabIndex = 681
        Me.txtSyndromeID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSyndromeID.Visible = False
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(12, 96)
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
        Me.picMenu.Location = New System.Drawing.Point(13, 15)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 679
        Me.picMenu.TabStop = False
        '
        'lblSyndrome
        '
        Me.lblSyndrome.BackColor = System.Drawing.Color.Silver
        Me.lblSyndrome.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSyndrome.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSyndrome.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSyndrome.Location = New System.Drawing.Point(99, 15)
        Me.lblSyndrome.Name = "lblSyndrome"
        Me.lblSyndrome.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSyndrome.Size = New System.Drawing.Size(105, 26)
        Me.lblSyndrome.TabIndex = 1212
        Me.lblSyndrome.Text = "Syndrome:"
        Me.lblSyndrome.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(12, 520)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(757, 29)
        Me.txtMessage.TabIndex = 1211
        '
        'picAdd
        '
        Me.picAdd.BackColor = System.Drawing.SystemColors.Control
        Me.picAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.picAdd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picAdd.Image = CType(resources.GetObject("picAdd.Image"), System.Drawing.Image)
        Me.picAdd.Location = New System.Drawing.Point(12, 269)
        Me.picAdd.Name = "picAdd"
        Me.picAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picAdd.Size = New System.Drawing.Size(81, 81)
        Me.picAdd.TabIndex = 1355
        Me.picAdd.TabStop = False
        '
        'picPrior
        '
        Me.picPrior.Image = CType(resources.GetObject("picPrior.Image"), System.Drawing.Image)
        Me.picPrior.Location = New System.Drawing.Point(12, 144)
        Me.picPrior.Name = "picPrior"
        Me.picPrior.Size = New System.Drawing.Size(80, 80)
        Me.picPrior.TabIndex = 1354
        Me.picPrior.TabStop = False
        '
        'txtAdd
        '
        Me.txtAdd.AcceptsReturn = True
        Me.txtAdd.BackColor = System.Drawing.Color.Gold
        Me.txtAdd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAdd.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtAdd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdd.Location = New System.Drawing.Point(12, 356)
        Me.txtAdd.MaxLength = 0
        Me.txtAdd.Multiline = True
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAdd.Size = New System.Drawing.Size(81, 33)
        Me.txtAdd.TabIndex = 8
        Me.txtAdd.Text = "Add"
        Me.txtAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPrior
        '
        Me.txtPrior.BackColor = System.Drawing.Color.Gold
        Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrior.Location = New System.Drawing.Point(11, 230)
        Me.txtPrior.Name = "txtPrior"
        Me.txtPrior.ReadOnly = True
        Me.txtPrior.Size = New System.Drawing.Size(81, 29)
        Me.txtPrior.TabIndex = 1
        Me.txtPrior.Text = "Prior"
        Me.txtPrior.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picDelete
        '
        Me.picDelete.BackColor = System.Drawing.SystemColors.Control
        Me.picDelete.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.picDelete.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picDelete.Image = CType(resources.GetObject("picDelete.Image"), System.Drawing.Image)
        Me.picDelete.Location = New System.Drawing.Point(12, 398)
        Me.picDelete.Name = "picDelete"
        Me.picDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picDelete.Size = New System.Drawing.Size(81, 81)
        Me.picDelete.TabIndex = 1357
        Me.picDelete.TabStop = False
        '
        'txtDelete
        '
        Me.txtDelete.AcceptsReturn = True
        Me.txtDelete.BackColor = System.Drawing.Color.Gold
        Me.txtDelete.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDelete.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtDelete.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDelete.Location = New System.Drawing.Point(12, 480)
        Me.txtDelete.MaxLength = 0
        Me.txtDelete.Name = "txtDelete"
        Me.txtDelete.ReadOnly = True
        Me.txtDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDelete.Size = New System.Drawing.Size(81, 29)
        Me.txtDelete.TabIndex = 9
        Me.txtDelete.Text = "Delete"
        Me.txtDelete.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblChromosome0
        '
        Me.lblChromosome0.BackColor = System.Drawing.Color.LightGray
        Me.lblChromosome0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblChromosome0.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChromosome0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblChromosome0.Location = New System.Drawing.Point(482, 120)
        Me.lblChromosome0.Name = "lblChromosome0"
        Me.lblChromosome0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblChromosome0.Size = New System.Drawing.Size(237, 47)
        Me.lblChromosome0.TabIndex = 1372
        Me.lblChromosome0.Text = "Chromosome 0 is mitochondrial DNA"
        Me.lblChromosome0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRange
        '
        Me.lblRange.BackColor = System.Drawing.Color.Silver
        Me.lblRange.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRange.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRange.Location = New System.Drawing.Point(654, 88)
        Me.lblRange.Name = "lblRange"
        Me.lblRange.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRange.Size = New System.Drawing.Size(65, 26)
        Me.lblRange.TabIndex = 1371
        Me.lblRange.Text = "0 to 23"
        Me.lblRange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblChromosome
        '
        Me.lblChromosome.BackColor = System.Drawing.Color.Silver
        Me.lblChromosome.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblChromosome.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChromosome.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblChromosome.Location = New System.Drawing.Point(482, 88)
        Me.lblChromosome.Name = "lblChromosome"
        Me.lblChromosome.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblChromosome.Size = New System.Drawing.Size(117, 26)
        Me.lblChromosome.TabIndex = 1370
        Me.lblChromosome.Text = "Chromosome:"
        Me.lblChromosome.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtChromosome
        '
        Me.txtChromosome.AcceptsReturn = True
        Me.txtChromosome.BackColor = System.Drawing.Color.Gold
        Me.txtChromosome.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChromosome.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChromosome.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtChromosome.Location = New System.Drawing.Point(605, 88)
        Me.txtChromosome.MaxLength = 2
        Me.txtChromosome.Name = "txtChromosome"
        Me.txtChromosome.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtChromosome.Size = New System.Drawing.Size(43, 29)
        Me.txtChromosome.TabIndex = 5
        Me.txtChromosome.Text = "15"
        '
        'lstGenes
        '
        Me.lstGenes.BackColor = System.Drawing.Color.Gold
        Me.lstGenes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstGenes.FullRowSelect = True
        Me.lstGenes.HideSelection = False
        Me.lstGenes.Location = New System.Drawing.Point(99, 268)
        Me.lstGenes.MultiSelect = False
        Me.lstGenes.Name = "lstGenes"
        Me.lstGenes.Size = New System.Drawing.Size(670, 245)
        Me.lstGenes.TabIndex = 7
        Me.lstGenes.UseCompatibleStateImageBehavior = False
        Me.lstGenes.View = System.Windows.Forms.View.Details
        '
        'lblGenes
        '
        Me.lblGenes.BackColor = System.Drawing.Color.Silver
        Me.lblGenes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGenes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGenes.Location = New System.Drawing.Point(99, 234)
        Me.lblGenes.Name = "lblGenes"
        Me.lblGenes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGenes.Size = New System.Drawing.Size(105, 26)
        Me.lblGenes.TabIndex = 1369
        Me.lblGenes.Text = "Genes:"
        Me.lblGenes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstTypes
        '
        Me.lstTypes.BackColor = System.Drawing.Color.Gold
        Me.lstTypes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstTypes.FormattingEnabled = True
        Me.lstTypes.ItemHeight = 22
        Me.lstTypes.Location = New System.Drawing.Point(210, 120)
        Me.lstTypes.Name = "lstTypes"
        Me.lstTypes.Size = New System.Drawing.Size(266, 92)
        Me.lstTypes.TabIndex = 6
        '
        'lblType
        '
        Me.lblType.BackColor = System.Drawing.Color.LightGray
        Me.lblType.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblType.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblType.Location = New System.Drawing.Point(99, 120)
        Me.lblType.Name = "lblType"
        Me.lblType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblType.Size = New System.Drawing.Size(105, 26)
        Me.lblType.TabIndex = 1368
        Me.lblType.Text = "Type:"
        Me.lblType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRegion
        '
        Me.txtRegion.AcceptsReturn = True
        Me.txtRegion.BackColor = System.Drawing.Color.Gold
        Me.txtRegion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRegion.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRegion.Location = New System.Drawing.Point(210, 88)
        Me.txtRegion.MaxLength = 40
        Me.txtRegion.Name = "txtRegion"
        Me.txtRegion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRegion.Size = New System.Drawing.Size(266, 29)
        Me.txtRegion.TabIndex = 4
        '
        'lblRegion
        '
        Me.lblRegion.BackColor = System.Drawing.Color.Silver
        Me.lblRegion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRegion.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRegion.Location = New System.Drawing.Point(99, 88)
        Me.lblRegion.Name = "lblRegion"
        Me.lblRegion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRegion.Size = New System.Drawing.Size(105, 26)
        Me.lblRegion.TabIndex = 1367
        Me.lblRegion.Text = "Region:"
        Me.lblRegion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOnset
        '
        Me.txtOnset.AcceptsReturn = True
        Me.txtOnset.BackColor = System.Drawing.Color.Gold
        Me.txtOnset.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOnset.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOnset.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOnset.Location = New System.Drawing.Point(482, 53)
        Me.txtOnset.MaxLength = 2
        Me.txtOnset.Name = "txtOnset"
        Me.txtOnset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOnset.Size = New System.Drawing.Size(70, 29)
        Me.txtOnset.TabIndex = 3
        '
        'txtGene
        '
        Me.txtGene.AcceptsReturn = True
        Me.txtGene.BackColor = System.Drawing.Color.Gold
        Me.txtGene.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGene.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGene.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGene.Location = New System.Drawing.Point(210, 53)
        Me.txtGene.MaxLength = 10
        Me.txtGene.Name = "txtGene"
        Me.txtGene.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGene.Size = New System.Drawing.Size(144, 29)
        Me.txtGene.TabIndex = 2
        '
        'lblGene
        '
        Me.lblGene.BackColor = System.Drawing.Color.Silver
        Me.lblGene.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGene.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGene.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGene.Location = New System.Drawing.Point(99, 53)
        Me.lblGene.Name = "lblGene"
        Me.lblGene.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGene.Size = New System.Drawing.Size(105, 26)
        Me.lblGene.TabIndex = 10
        Me.lblGene.Text = "Gene:"
        Me.lblGene.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOnset
        '
        Me.lblOnset.BackColor = System.Drawing.Color.Silver
        Me.lblOnset.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOnset.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOnset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOnset.Location = New System.Drawing.Point(368, 53)
        Me.lblOnset.Name = "lblOnset"
        Me.lblOnset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOnset.Size = New System.Drawing.Size(108, 26)
        Me.lblOnset.TabIndex = 1365
        Me.lblOnset.Text = "Onset years:"
        Me.lblOnset.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox1.Location = New System.Drawing.Point(558, 53)
        Me.TextBox1.MaxLength = 0
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox1.Size = New System.Drawing.Size(106, 29)
        Me.TextBox1.TabIndex = 1364
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1.Visible = False
        '
        'frmIMSH035
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.lblChromosome0)
        Me.Controls.Add(Me.lblRange)
        Me.Controls.Add(Me.lblChromosome)
        Me.Controls.Add(Me.txtChromosome)
        Me.Controls.Add(Me.lstGenes)
        Me.Controls.Add(Me.lblGenes)
        Me.Controls.Add(Me.lstTypes)
        Me.Controls.Add(Me.lblType)
        Me.Controls.Add(Me.txtRegion)
        Me.Controls.Add(Me.lblRegion)
        Me.Controls.Add(Me.txtOnset)
        Me.Controls.Add(Me.txtGene)
        Me.Controls.Add(Me.lblGene)
        Me.Controls.Add(Me.lblOnset)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.picDelete)
        Me.Controls.Add(Me.txtDelete)
        Me.Controls.Add(Me.picAdd)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.lblSyndrome)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtSyndromeID)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH035"
        Me.Text = "HERON - Associate Genes with a Syndrome"
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtDescription As TextBox
    Friend WithEvents txtSyndromeID As TextBox
    Friend WithEvents txtMenu As TextBox
    Friend WithEvents picMenu As PictureBox
    Public WithEvents lblSyndrome As Label
    Friend WithEvents txtMessage As TextBox
    Public WithEvents picAdd As PictureBox
    Friend WithEvents picPrior As PictureBox
    Public WithEvents txtAdd As TextBox
    Friend WithEvents txtPrior As TextBox
    Public WithEvents picDelete As PictureBox
    Public WithEvents txtDelete As TextBox
    Public WithEvents lblChromosome0 As Label
    Public WithEvents lblRange As Label
    Public WithEvents lblChromosome As Label
    Public WithEvents txtChromosome As TextBox
    Friend WithEvents lstGenes As ListView
    Public WithEvents lblGenes As Label
    Friend WithEvents lstTypes As ListBox
    Public WithEvents lblType As Label
    Public WithEvents txtRegion As TextBox
    Public WithEvents lblRegion As Label
    Public WithEvents txtOnset As TextBox
    Public WithEvents txtGene As TextBox
    Public WithEvents lblGene As Label
    Public WithEvents lblOnset As Label
    Public WithEvents TextBox1 As TextBox
End Class
