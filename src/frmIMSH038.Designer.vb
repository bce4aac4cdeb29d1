<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH038
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Friend WithEvents txtReturn As System.Windows.Forms.TextBox
    Friend WithEvents txtCategoryCode As System.Windows.Forms.TextBox
    Friend WithEvents txtCategoryDesc As System.Windows.Forms.TextBox
    Friend WithEvents picPrior As System.Windows.Forms.PictureBox
    Friend WithEvents txtPrior As System.Windows.Forms.TextBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Public WithEvents txtGenes As System.Windows.Forms.TextBox
    Public WithEvents lblGenes As System.Windows.Forms.Label
    Friend WithEvents lstGenes As System.Windows.Forms.ListView
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstCategories As System.Windows.Forms.ListBox
    Public WithEvents lblCategory As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH038))
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.txtReturn = New System.Windows.Forms.TextBox()
        Me.txtCategoryCode = New System.Windows.Forms.TextBox()
        Me.txtCategoryDesc = New System.Windows.Forms.TextBox()
        Me.picPrior = New System.Windows.Forms.PictureBox()
        Me.txtPrior = New System.Windows.Forms.TextBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtGenes = New System.Windows.Forms.TextBox()
        Me.lblGenes = New System.Windows.Forms.Label()
        Me.lstGenes = New System.Windows.Forms.ListView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstCategories = New System.Windows.Forms.ListBox()
        Me.lblCategory = New System.Windows.Forms.Label()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(12, 96)
        Me.txtMenu.Name = "txtMenu"
        Me.txtMenu.ReadOnly = True
        Me.txtMenu.Size = New System.Drawing.Size(81, 29)
        Me.txtMenu.TabIndex = 673
        Me.txtMenu.Text = "Menu"
        Me.txtMenu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picMenu
        '
        Me.picMenu.Image = CType(resources.GetObject("picMenu.Image"), System.Drawing.Image)
        Me.picMenu.Location = New System.Drawing.Point(12, 12)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 674
        Me.picMenu.TabStop = False
        '
        'txtReturn
        '
        Me.txtReturn.BackColor = System.Drawing.Color.White
        Me.txtReturn.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtReturn.Location = New System.Drawing.Point(11, 393)
        Me.txtReturn.Name = "txtReturn"
        Me.txtReturn.ReadOnly = True
        Me.txtReturn.Size = New System.Drawing.Size(81, 29)
        Me.txtReturn.TabIndex = 675
        Me.txtReturn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtReturn.Visible = False
        '
        'txtCategoryCode
        '
        Me.txtCategoryCode.BackColor = System.Drawing.Color.Gold
        Me.txtCategoryCode.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtCategoryCode.Location = New System.Drawing.Point(11, 354)
        Me.txtCategoryCode.Name = "txtCategoryCode"
        Me.txtCategoryCode.ReadOnly = True
        Me.txtCategoryCode.Size = New System.Drawing.Size(81, 29)
        Me.txtCategoryCode.TabIndex = 676
        Me.txtCategoryCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCategoryCode.Visible = False
        '
        'txtCategoryDesc
        '
        Me.txtCategoryDesc.BackColor = System.Drawing.Color.Gray
        Me.txtCategoryDesc.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtCategoryDesc.Location = New System.Drawing.Point(210, 12)
        Me.txtCategoryDesc.Name = "txtCategoryDesc"
        Me.txtCategoryDesc.ReadOnly = True
        Me.txtCategoryDesc.Size = New System.Drawing.Size(562, 29)
        Me.txtCategoryDesc.TabIndex = 677
        '
        'picPrior
        '
        Me.picPrior.Image = CType(resources.GetObject("picPrior.Image"), System.Drawing.Image)
        Me.picPrior.Location = New System.Drawing.Point(12, 135)
        Me.picPrior.Name = "picPrior"
        Me.picPrior.Size = New System.Drawing.Size(80, 80)
        Me.picPrior.TabIndex = 1362
        Me.picPrior.TabStop = False
        '
        'txtPrior
        '
        Me.txtPrior.BackColor = System.Drawing.Color.Gold
        Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrior.Location = New System.Drawing.Point(11, 218)
        Me.txtPrior.Name = "txtPrior"
        Me.txtPrior.ReadOnly = True
        Me.txtPrior.Size = New System.Drawing.Size(81, 29)
        Me.txtPrior.TabIndex = 1360
        Me.txtPrior.Text = "Prior"
        Me.txtPrior.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(12, 520)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(760, 29)
        Me.txtMessage.TabIndex = 1364
        '
        'txtGenes
        '
        Me.txtGenes.AcceptsReturn = True
        Me.txtGenes.BackColor = System.Drawing.Color.White
        Me.txtGenes.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGenes.Enabled = False
        Me.txtGenes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGenes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGenes.Location = New System.Drawing.Point(11, 295)
        Me.txtGenes.MaxLength = 0
        Me.txtGenes.Multiline = True
        Me.txtGenes.Name = "txtGenes"
        Me.txtGenes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGenes.Size = New System.Drawing.Size(81, 24)
        Me.txtGenes.TabIndex = 1367
        Me.txtGenes.TabStop = False
        '
        'lblGenes
        '
        Me.lblGenes.BackColor = System.Drawing.Color.Silver
        Me.lblGenes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGenes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGenes.Location = New System.Drawing.Point(11, 266)
        Me.lblGenes.Name = "lblGenes"
        Me.lblGenes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGenes.Size = New System.Drawing.Size(81, 26)
        Me.lblGenes.TabIndex = 1366
        Me.lblGenes.Text = "Genes:"
        Me.lblGenes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstGenes
        '
        Me.lstGenes.BackColor = System.Drawing.Color.Gold
        Me.lstGenes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstGenes.FullRowSelect = True
        Me.lstGenes.HideSelection = False
        Me.lstGenes.Location = New System.Drawing.Point(99, 218)
        Me.lstGenes.MultiSelect = False
        Me.lstGenes.Name = "lstGenes"
        Me.lstGenes.Size = New System.Drawing.Size(670, 296)
        Me.lstGenes.TabIndex = 1370
        Me.lstGenes.UseCompatibleStateImageBehavior = False
        Me.lstGenes.View = System.Windows.Forms.View.Details
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Silver
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(99, 189)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(105, 26)
        Me.Label1.TabIndex = 1371
        Me.Label1.Text = "Genes:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstCategories
        '
        Me.lstCategories.BackColor = System.Drawing.Color.Gold
        Me.lstCategories.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstCategories.FormattingEnabled = True
        Me.lstCategories.ItemHeight = 22
        Me.lstCategories.Location = New System.Drawing.Point(210, 51)
        Me.lstCategories.Name = "lstCategories"
        Me.lstCategories.Size = New System.Drawing.Size(562, 136)
        Me.lstCategories.TabIndex = 1372
        '
        'lblCategory
        '
        Me.lblCategory.BackColor = System.Drawing.Color.LightGray
        Me.lblCategory.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCategory.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCategory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCategory.Location = New System.Drawing.Point(97, 12)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCategory.Size = New System.Drawing.Size(107, 26)
        Me.lblCategory.TabIndex = 1373
        Me.lblCategory.Text = "Category:"
        Me.lblCategory.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmIMSH038
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.lstCategories)
        Me.Controls.Add(Me.lblCategory)
        Me.Controls.Add(Me.lstGenes)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtGenes)
        Me.Controls.Add(Me.lblGenes)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.txtCategoryDesc)
        Me.Controls.Add(Me.txtCategoryCode)
        Me.Controls.Add(Me.txtReturn)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH038"
        Me.Text = "HERON - Genes by Category and Name"
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
