<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH033
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Friend WithEvents txtMenu As System.Windows.Forms.TextBox
	Friend WithEvents picMenu As System.Windows.Forms.PictureBox
	Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	Friend WithEvents cmdAssociateGenes As System.Windows.Forms.Button
	Public WithEvents cmdGenesChromosomes As System.Windows.Forms.Button
	Friend WithEvents cmdGenesCategory As System.Windows.Forms.Button
	Friend WithEvents cmdSummaryStatistics As System.Windows.Forms.Button
	Friend WithEvents cmdUpdateSyndrome As System.Windows.Forms.Button
	Friend WithEvents cmdAddSyndrome As System.Windows.Forms.Button
	Friend WithEvents cmdGenes As System.Windows.Forms.Button
	Public WithEvents cmdDNASurvey As System.Windows.Forms.Button
	Friend WithEvents lstSyndromes As System.Windows.Forms.ListBox
	Public WithEvents lblSyndromes As System.Windows.Forms.Label
	Friend WithEvents lstCategories As System.Windows.Forms.ListBox
	Public WithEvents lblCategories As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH033))
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.cmdAssociateGenes = New System.Windows.Forms.Button()
        Me.cmdGenesChromosomes = New System.Windows.Forms.Button()
        Me.cmdGenesCategory = New System.Windows.Forms.Button()
        Me.cmdSummaryStatistics = New System.Windows.Forms.Button()
        Me.cmdUpdateSyndrome = New System.Windows.Forms.Button()
        Me.cmdAddSyndrome = New System.Windows.Forms.Button()
        Me.cmdGenes = New System.Windows.Forms.Button()
        Me.cmdDNASurvey = New System.Windows.Forms.Button()
        Me.lstSyndromes = New System.Windows.Forms.ListBox()
        Me.lblSyndromes = New System.Windows.Forms.Label()
        Me.lstCategories = New System.Windows.Forms.ListBox()
        Me.lblCategories = New System.Windows.Forms.Label()
        Me.cmdUserGenes = New System.Windows.Forms.Button()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(14, 96)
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
        Me.picMenu.Location = New System.Drawing.Point(14, 15)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 660
        Me.picMenu.TabStop = False
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(14, 527)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(757, 29)
        Me.txtMessage.TabIndex = 680
        '
        'cmdAssociateGenes
        '
        Me.cmdAssociateGenes.BackColor = System.Drawing.Color.Gold
        Me.cmdAssociateGenes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAssociateGenes.Location = New System.Drawing.Point(379, 51)
        Me.cmdAssociateGenes.Name = "cmdAssociateGenes"
        Me.cmdAssociateGenes.Size = New System.Drawing.Size(393, 35)
        Me.cmdAssociateGenes.TabIndex = 4
        Me.cmdAssociateGenes.Text = "Associate Genes with a Syndrome"
        Me.cmdAssociateGenes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAssociateGenes.UseVisualStyleBackColor = False
        '
        'cmdGenesChromosomes
        '
        Me.cmdGenesChromosomes.BackColor = System.Drawing.Color.Gold
        Me.cmdGenesChromosomes.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGenesChromosomes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGenesChromosomes.ForeColor = System.Drawing.Color.Black
        Me.cmdGenesChromosomes.Location = New System.Drawing.Point(379, 171)
        Me.cmdGenesChromosomes.Name = "cmdGenesChromosomes"
        Me.cmdGenesChromosomes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGenesChromosomes.Size = New System.Drawing.Size(393, 35)
        Me.cmdGenesChromosomes.TabIndex = 7
        Me.cmdGenesChromosomes.Text = "Genes by Chromosome and Region"
        Me.cmdGenesChromosomes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdGenesChromosomes.UseVisualStyleBackColor = False
        '
        'cmdGenesCategory
        '
        Me.cmdGenesCategory.BackColor = System.Drawing.Color.Gold
        Me.cmdGenesCategory.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGenesCategory.Location = New System.Drawing.Point(379, 131)
        Me.cmdGenesCategory.Name = "cmdGenesCategory"
        Me.cmdGenesCategory.Size = New System.Drawing.Size(393, 35)
        Me.cmdGenesCategory.TabIndex = 6
        Me.cmdGenesCategory.Text = "Genes by Category and Gene Name"
        Me.cmdGenesCategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdGenesCategory.UseVisualStyleBackColor = False
        '
        'cmdSummaryStatistics
        '
        Me.cmdSummaryStatistics.BackColor = System.Drawing.Color.Gold
        Me.cmdSummaryStatistics.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSummaryStatistics.Location = New System.Drawing.Point(378, 251)
        Me.cmdSummaryStatistics.Name = "cmdSummaryStatistics"
        Me.cmdSummaryStatistics.Size = New System.Drawing.Size(393, 35)
        Me.cmdSummaryStatistics.TabIndex = 9
        Me.cmdSummaryStatistics.Text = "Summary Statistics"
        Me.cmdSummaryStatistics.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSummaryStatistics.UseVisualStyleBackColor = False
        '
        'cmdUpdateSyndrome
        '
        Me.cmdUpdateSyndrome.BackColor = System.Drawing.Color.Gold
        Me.cmdUpdateSyndrome.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdateSyndrome.Location = New System.Drawing.Point(378, 291)
        Me.cmdUpdateSyndrome.Name = "cmdUpdateSyndrome"
        Me.cmdUpdateSyndrome.Size = New System.Drawing.Size(393, 35)
        Me.cmdUpdateSyndrome.TabIndex = 10
        Me.cmdUpdateSyndrome.Text = "Update a Syndrome"
        Me.cmdUpdateSyndrome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdUpdateSyndrome.UseVisualStyleBackColor = False
        '
        'cmdAddSyndrome
        '
        Me.cmdAddSyndrome.BackColor = System.Drawing.Color.Gold
        Me.cmdAddSyndrome.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddSyndrome.Location = New System.Drawing.Point(379, 11)
        Me.cmdAddSyndrome.Name = "cmdAddSyndrome"
        Me.cmdAddSyndrome.Size = New System.Drawing.Size(393, 35)
        Me.cmdAddSyndrome.TabIndex = 3
        Me.cmdAddSyndrome.Text = "Add a Syndrome"
        Me.cmdAddSyndrome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAddSyndrome.UseVisualStyleBackColor = False
        '
        'cmdGenes
        '
        Me.cmdGenes.BackColor = System.Drawing.Color.Gold
        Me.cmdGenes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGenes.Location = New System.Drawing.Point(378, 211)
        Me.cmdGenes.Name = "cmdGenes"
        Me.cmdGenes.Size = New System.Drawing.Size(393, 35)
        Me.cmdGenes.TabIndex = 8
        Me.cmdGenes.Text = "Genes by Name"
        Me.cmdGenes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdGenes.UseVisualStyleBackColor = False
        '
        'cmdDNASurvey
        '
        Me.cmdDNASurvey.BackColor = System.Drawing.Color.Gold
        Me.cmdDNASurvey.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDNASurvey.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDNASurvey.ForeColor = System.Drawing.Color.Black
        Me.cmdDNASurvey.Location = New System.Drawing.Point(379, 91)
        Me.cmdDNASurvey.Name = "cmdDNASurvey"
        Me.cmdDNASurvey.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDNASurvey.Size = New System.Drawing.Size(393, 35)
        Me.cmdDNASurvey.TabIndex = 5
        Me.cmdDNASurvey.Text = "Genes by Category, Chromosome and Region"
        Me.cmdDNASurvey.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDNASurvey.UseVisualStyleBackColor = False
        '
        'lstSyndromes
        '
        Me.lstSyndromes.BackColor = System.Drawing.Color.Gold
        Me.lstSyndromes.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSyndromes.FormattingEnabled = True
        Me.lstSyndromes.ItemHeight = 20
        Me.lstSyndromes.Location = New System.Drawing.Point(14, 331)
        Me.lstSyndromes.Name = "lstSyndromes"
        Me.lstSyndromes.Size = New System.Drawing.Size(337, 184)
        Me.lstSyndromes.TabIndex = 2
        '
        'lblSyndromes
        '
        Me.lblSyndromes.BackColor = System.Drawing.Color.Silver
        Me.lblSyndromes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSyndromes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSyndromes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSyndromes.Location = New System.Drawing.Point(14, 298)
        Me.lblSyndromes.Name = "lblSyndromes"
        Me.lblSyndromes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSyndromes.Size = New System.Drawing.Size(102, 30)
        Me.lblSyndromes.TabIndex = 1209
        Me.lblSyndromes.Text = "Syndromes:"
        Me.lblSyndromes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstCategories
        '
        Me.lstCategories.BackColor = System.Drawing.Color.Gold
        Me.lstCategories.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCategories.FormattingEnabled = True
        Me.lstCategories.ItemHeight = 20
        Me.lstCategories.Location = New System.Drawing.Point(14, 171)
        Me.lstCategories.Name = "lstCategories"
        Me.lstCategories.Size = New System.Drawing.Size(337, 124)
        Me.lstCategories.TabIndex = 1
        '
        'lblCategories
        '
        Me.lblCategories.BackColor = System.Drawing.Color.Silver
        Me.lblCategories.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCategories.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategories.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCategories.Location = New System.Drawing.Point(14, 138)
        Me.lblCategories.Name = "lblCategories"
        Me.lblCategories.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCategories.Size = New System.Drawing.Size(102, 30)
        Me.lblCategories.TabIndex = 1208
        Me.lblCategories.Text = "Categories:"
        Me.lblCategories.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdUserGenes
        '
        Me.cmdUserGenes.BackColor = System.Drawing.Color.Gold
        Me.cmdUserGenes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUserGenes.Location = New System.Drawing.Point(378, 331)
        Me.cmdUserGenes.Name = "cmdUserGenes"
        Me.cmdUserGenes.Size = New System.Drawing.Size(393, 35)
        Me.cmdUserGenes.TabIndex = 11
        Me.cmdUserGenes.Text = "User Personal Genetics"
        Me.cmdUserGenes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdUserGenes.UseVisualStyleBackColor = False
        '
        'frmIMSH033
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.cmdUserGenes)
        Me.Controls.Add(Me.lstSyndromes)
        Me.Controls.Add(Me.lblSyndromes)
        Me.Controls.Add(Me.lstCategories)
        Me.Controls.Add(Me.lblCategories)
        Me.Controls.Add(Me.cmdAssociateGenes)
        Me.Controls.Add(Me.cmdGenesChromosomes)
        Me.Controls.Add(Me.cmdGenesCategory)
        Me.Controls.Add(Me.cmdSummaryStatistics)
        Me.Controls.Add(Me.cmdUpdateSyndrome)
        Me.Controls.Add(Me.cmdAddSyndrome)
        Me.Controls.Add(Me.cmdGenes)
        Me.Controls.Add(Me.cmdDNASurvey)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH033"
        Me.Text = "HERON - Genetics menu"
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdUserGenes As Button
#End Region
End Class
