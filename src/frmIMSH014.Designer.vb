<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH014
    Inherits System.Windows.Forms.Form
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
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH014))
        Me.lstSorts = New System.Windows.Forms.ListBox
        Me.txtSort = New System.Windows.Forms.TextBox
        Me.lblSortBy = New System.Windows.Forms.Label
        Me.picUpdate = New System.Windows.Forms.PictureBox
        Me.txtUpdate = New System.Windows.Forms.TextBox
        Me.txtMenu = New System.Windows.Forms.TextBox
        Me.picMenu = New System.Windows.Forms.PictureBox
        Me.lstPreparations = New System.Windows.Forms.ListBox
        Me.lblPreparations = New System.Windows.Forms.Label
        Me.txtPrepTime = New System.Windows.Forms.TextBox
        Me.txtPrepDate = New System.Windows.Forms.TextBox
        Me.lblPrepared = New System.Windows.Forms.Label
        Me.txtPreparation = New System.Windows.Forms.TextBox
        Me.lblPreparation = New System.Windows.Forms.Label
        Me.lstNutrients = New System.Windows.Forms.ListView
        Me.txtMessage = New System.Windows.Forms.TextBox
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstSorts
        '
        Me.lstSorts.BackColor = System.Drawing.Color.Gold
        Me.lstSorts.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstSorts.FormattingEnabled = True
        Me.lstSorts.ItemHeight = 22
        Me.lstSorts.Location = New System.Drawing.Point(384, 51)
        Me.lstSorts.Name = "lstSorts"
        Me.lstSorts.Size = New System.Drawing.Size(155, 70)
        Me.lstSorts.TabIndex = 1
        '
        'txtSort
        '
        Me.txtSort.AcceptsReturn = True
        Me.txtSort.BackColor = System.Drawing.Color.Gray
        Me.txtSort.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSort.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtSort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSort.Location = New System.Drawing.Point(384, 12)
        Me.txtSort.MaxLength = 0
        Me.txtSort.Name = "txtSort"
        Me.txtSort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSort.Size = New System.Drawing.Size(155, 29)
        Me.txtSort.TabIndex = 662
        Me.txtSort.Text = " "
        '
        'lblSortBy
        '
        Me.lblSortBy.BackColor = System.Drawing.Color.White
        Me.lblSortBy.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSortBy.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSortBy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSortBy.Location = New System.Drawing.Point(223, 12)
        Me.lblSortBy.Name = "lblSortBy"
        Me.lblSortBy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSortBy.Size = New System.Drawing.Size(155, 33)
        Me.lblSortBy.TabIndex = 661
        Me.lblSortBy.Text = "Sort By:"
        Me.lblSortBy.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'picUpdate
        '
        Me.picUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.picUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.picUpdate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picUpdate.Image = CType(resources.GetObject("picUpdate.Image"), System.Drawing.Image)
        Me.picUpdate.Location = New System.Drawing.Point(114, 12)
        Me.picUpdate.Name = "picUpdate"
        Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picUpdate.Size = New System.Drawing.Size(81, 81)
        Me.picUpdate.TabIndex = 659
        Me.picUpdate.TabStop = False
        '
        'txtUpdate
        '
        Me.txtUpdate.AcceptsReturn = True
        Me.txtUpdate.BackColor = System.Drawing.Color.Gold
        Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUpdate.Location = New System.Drawing.Point(114, 96)
        Me.txtUpdate.MaxLength = 0
        Me.txtUpdate.Name = "txtUpdate"
        Me.txtUpdate.ReadOnly = True
        Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
        Me.txtUpdate.TabIndex = 6
        Me.txtUpdate.Text = "Update"
        Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.picMenu.Location = New System.Drawing.Point(12, 12)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 658
        Me.picMenu.TabStop = False
        '
        'lstPreparations
        '
        Me.lstPreparations.BackColor = System.Drawing.Color.Gold
        Me.lstPreparations.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstPreparations.FormattingEnabled = True
        Me.lstPreparations.ItemHeight = 22
        Me.lstPreparations.Location = New System.Drawing.Point(622, 139)
        Me.lstPreparations.Name = "lstPreparations"
        Me.lstPreparations.Size = New System.Drawing.Size(150, 312)
        Me.lstPreparations.TabIndex = 3
        '
        'lblPreparations
        '
        Me.lblPreparations.BackColor = System.Drawing.Color.White
        Me.lblPreparations.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPreparations.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblPreparations.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPreparations.Location = New System.Drawing.Point(622, 96)
        Me.lblPreparations.Name = "lblPreparations"
        Me.lblPreparations.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPreparations.Size = New System.Drawing.Size(150, 33)
        Me.lblPreparations.TabIndex = 671
        Me.lblPreparations.Text = "Preparations:"
        Me.lblPreparations.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtPrepTime
        '
        Me.txtPrepTime.BackColor = System.Drawing.Color.Gold
        Me.txtPrepTime.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrepTime.Location = New System.Drawing.Point(236, 486)
        Me.txtPrepTime.MaxLength = 5
        Me.txtPrepTime.Name = "txtPrepTime"
        Me.txtPrepTime.Size = New System.Drawing.Size(61, 29)
        Me.txtPrepTime.TabIndex = 5
        '
        'txtPrepDate
        '
        Me.txtPrepDate.BackColor = System.Drawing.Color.Gold
        Me.txtPrepDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrepDate.Location = New System.Drawing.Point(122, 486)
        Me.txtPrepDate.MaxLength = 10
        Me.txtPrepDate.Name = "txtPrepDate"
        Me.txtPrepDate.Size = New System.Drawing.Size(108, 29)
        Me.txtPrepDate.TabIndex = 4
        '
        'lblPrepared
        '
        Me.lblPrepared.BackColor = System.Drawing.Color.White
        Me.lblPrepared.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPrepared.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblPrepared.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPrepared.Location = New System.Drawing.Point(13, 486)
        Me.lblPrepared.Name = "lblPrepared"
        Me.lblPrepared.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPrepared.Size = New System.Drawing.Size(103, 29)
        Me.lblPrepared.TabIndex = 672
        Me.lblPrepared.Text = "Prepared:"
        Me.lblPrepared.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtPreparation
        '
        Me.txtPreparation.BackColor = System.Drawing.Color.Gray
        Me.txtPreparation.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPreparation.Location = New System.Drawing.Point(445, 486)
        Me.txtPreparation.MaxLength = 100
        Me.txtPreparation.Name = "txtPreparation"
        Me.txtPreparation.ReadOnly = True
        Me.txtPreparation.Size = New System.Drawing.Size(324, 29)
        Me.txtPreparation.TabIndex = 676
        '
        'lblPreparation
        '
        Me.lblPreparation.BackColor = System.Drawing.Color.White
        Me.lblPreparation.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPreparation.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblPreparation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPreparation.Location = New System.Drawing.Point(315, 486)
        Me.lblPreparation.Name = "lblPreparation"
        Me.lblPreparation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPreparation.Size = New System.Drawing.Size(124, 29)
        Me.lblPreparation.TabIndex = 675
        Me.lblPreparation.Text = "Preparation:"
        Me.lblPreparation.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lstNutrients
        '
        Me.lstNutrients.BackColor = System.Drawing.Color.Gold
        Me.lstNutrients.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstNutrients.GridLines = True
        Me.lstNutrients.HideSelection = False
        Me.lstNutrients.Location = New System.Drawing.Point(12, 139)
        Me.lstNutrients.Name = "lstNutrients"
        Me.lstNutrients.Size = New System.Drawing.Size(604, 319)
        Me.lstNutrients.TabIndex = 2
        Me.lstNutrients.UseCompatibleStateImageBehavior = False
        Me.lstNutrients.View = System.Windows.Forms.View.Details
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(12, 521)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(757, 29)
        Me.txtMessage.TabIndex = 678
        '
        'frmIMSH014
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.lstNutrients)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtPreparation)
        Me.Controls.Add(Me.lblPreparation)
        Me.Controls.Add(Me.txtPrepTime)
        Me.Controls.Add(Me.txtPrepDate)
        Me.Controls.Add(Me.lblPrepared)
        Me.Controls.Add(Me.lblPreparations)
        Me.Controls.Add(Me.lstPreparations)
        Me.Controls.Add(Me.lstSorts)
        Me.Controls.Add(Me.txtSort)
        Me.Controls.Add(Me.lblSortBy)
        Me.Controls.Add(Me.picUpdate)
        Me.Controls.Add(Me.txtUpdate)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH014"
        Me.Text = "HERON - Prepare Stored Items"
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Public WithEvents txtUpdate As System.Windows.Forms.TextBox
    Public WithEvents picUpdate As System.Windows.Forms.PictureBox
    Public WithEvents lblSortBy As System.Windows.Forms.Label
    Public WithEvents txtSort As System.Windows.Forms.TextBox
    Friend WithEvents lstSorts As System.Windows.Forms.ListBox
    Friend WithEvents lstPreparations As System.Windows.Forms.ListBox
    Public WithEvents lblPreparations As System.Windows.Forms.Label
    Friend WithEvents txtPrepDate As System.Windows.Forms.TextBox
    Public WithEvents lblPrepared As System.Windows.Forms.Label
    Friend WithEvents txtPrepTime As System.Windows.Forms.TextBox
    Friend WithEvents txtPreparation As System.Windows.Forms.TextBox
    Public WithEvents lblPreparation As System.Windows.Forms.Label
    Friend WithEvents lstNutrients As System.Windows.Forms.ListView
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
#End Region
End Class
