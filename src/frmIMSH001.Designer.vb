<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH001
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
	Public WithEvents picDelete As System.Windows.Forms.PictureBox
	Public WithEvents txtDelete As System.Windows.Forms.TextBox
	Public WithEvents picAdd As System.Windows.Forms.PictureBox
	Public WithEvents txtAdd As System.Windows.Forms.TextBox
	Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	Friend WithEvents txtMenu As System.Windows.Forms.TextBox
	Friend WithEvents picMenu As System.Windows.Forms.PictureBox
	Public WithEvents picUpdate As System.Windows.Forms.PictureBox
	Public WithEvents txtUpdate As System.Windows.Forms.TextBox
	Friend WithEvents lstShopping As System.Windows.Forms.ListView
    Public WithEvents txtShoppingList As System.Windows.Forms.TextBox
    Public WithEvents lblShoppingLists As System.Windows.Forms.Label
    Public WithEvents lblSortBy As System.Windows.Forms.Label
    Public WithEvents lblSearchFor As System.Windows.Forms.Label
    Public WithEvents txtSort As System.Windows.Forms.TextBox
    Friend WithEvents lstSorts As System.Windows.Forms.ListBox
    Friend WithEvents lstSearches As System.Windows.Forms.ListBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH001))
        Me.picDelete = New System.Windows.Forms.PictureBox()
        Me.txtDelete = New System.Windows.Forms.TextBox()
        Me.picAdd = New System.Windows.Forms.PictureBox()
        Me.txtAdd = New System.Windows.Forms.TextBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.picUpdate = New System.Windows.Forms.PictureBox()
        Me.txtUpdate = New System.Windows.Forms.TextBox()
        Me.lstShopping = New System.Windows.Forms.ListView()
        Me.txtShoppingList = New System.Windows.Forms.TextBox()
        Me.lblShoppingLists = New System.Windows.Forms.Label()
        Me.lblSortBy = New System.Windows.Forms.Label()
        Me.lblSearchFor = New System.Windows.Forms.Label()
        Me.txtSort = New System.Windows.Forms.TextBox()
        Me.lstSorts = New System.Windows.Forms.ListBox()
        Me.lstSearches = New System.Windows.Forms.ListBox()
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picDelete
        '
        Me.picDelete.BackColor = System.Drawing.SystemColors.Control
        Me.picDelete.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.picDelete.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picDelete.Image = CType(resources.GetObject("picDelete.Image"), System.Drawing.Image)
        Me.picDelete.Location = New System.Drawing.Point(13, 256)
        Me.picDelete.Name = "picDelete"
        Me.picDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picDelete.Size = New System.Drawing.Size(81, 81)
        Me.picDelete.TabIndex = 611
        Me.picDelete.TabStop = False
        '
        'txtDelete
        '
        Me.txtDelete.AcceptsReturn = True
        Me.txtDelete.BackColor = System.Drawing.Color.Gold
        Me.txtDelete.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDelete.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtDelete.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDelete.Location = New System.Drawing.Point(13, 340)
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
        Me.picAdd.Location = New System.Drawing.Point(13, 134)
        Me.picAdd.Name = "picAdd"
        Me.picAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picAdd.Size = New System.Drawing.Size(81, 81)
        Me.picAdd.TabIndex = 610
        Me.picAdd.TabStop = False
        '
        'txtAdd
        '
        Me.txtAdd.AcceptsReturn = True
        Me.txtAdd.BackColor = System.Drawing.Color.Gold
        Me.txtAdd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAdd.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtAdd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdd.Location = New System.Drawing.Point(13, 217)
        Me.txtAdd.MaxLength = 0
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAdd.Size = New System.Drawing.Size(81, 29)
        Me.txtAdd.TabIndex = 3
        Me.txtAdd.Text = "Add"
        Me.txtAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(13, 520)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(755, 29)
        Me.txtMessage.TabIndex = 609
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(13, 92)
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
        Me.picMenu.Location = New System.Drawing.Point(13, 9)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 606
        Me.picMenu.TabStop = False
        '
        'picUpdate
        '
        Me.picUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.picUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.picUpdate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picUpdate.Image = CType(resources.GetObject("picUpdate.Image"), System.Drawing.Image)
        Me.picUpdate.Location = New System.Drawing.Point(13, 389)
        Me.picUpdate.Name = "picUpdate"
        Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picUpdate.Size = New System.Drawing.Size(81, 81)
        Me.picUpdate.TabIndex = 613
        Me.picUpdate.TabStop = False
        '
        'txtUpdate
        '
        Me.txtUpdate.AcceptsReturn = True
        Me.txtUpdate.BackColor = System.Drawing.Color.Gold
        Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUpdate.Location = New System.Drawing.Point(13, 470)
        Me.txtUpdate.MaxLength = 0
        Me.txtUpdate.Name = "txtUpdate"
        Me.txtUpdate.ReadOnly = True
        Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
        Me.txtUpdate.TabIndex = 6
        Me.txtUpdate.Text = "Update"
        Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lstShopping
        '
        Me.lstShopping.BackColor = System.Drawing.Color.Gold
        Me.lstShopping.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstShopping.GridLines = True
        Me.lstShopping.HideSelection = False
        Me.lstShopping.Location = New System.Drawing.Point(109, 176)
        Me.lstShopping.Name = "lstShopping"
        Me.lstShopping.Size = New System.Drawing.Size(659, 327)
        Me.lstShopping.TabIndex = 4
        Me.lstShopping.UseCompatibleStateImageBehavior = False
        Me.lstShopping.View = System.Windows.Forms.View.Details
        '
        'txtShoppingList
        '
        Me.txtShoppingList.AcceptsReturn = True
        Me.txtShoppingList.BackColor = System.Drawing.Color.Gray
        Me.txtShoppingList.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtShoppingList.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtShoppingList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtShoppingList.Location = New System.Drawing.Point(275, 134)
        Me.txtShoppingList.MaxLength = 0
        Me.txtShoppingList.Name = "txtShoppingList"
        Me.txtShoppingList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtShoppingList.Size = New System.Drawing.Size(493, 29)
        Me.txtShoppingList.TabIndex = 615
        Me.txtShoppingList.Text = " "
        '
        'lblShoppingLists
        '
        Me.lblShoppingLists.BackColor = System.Drawing.Color.White
        Me.lblShoppingLists.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblShoppingLists.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblShoppingLists.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblShoppingLists.Location = New System.Drawing.Point(109, 134)
        Me.lblShoppingLists.Name = "lblShoppingLists"
        Me.lblShoppingLists.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblShoppingLists.Size = New System.Drawing.Size(155, 33)
        Me.lblShoppingLists.TabIndex = 616
        Me.lblShoppingLists.Text = "Shopping Lists:"
        Me.lblShoppingLists.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSortBy
        '
        Me.lblSortBy.BackColor = System.Drawing.Color.White
        Me.lblSortBy.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSortBy.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSortBy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSortBy.Location = New System.Drawing.Point(109, 9)
        Me.lblSortBy.Name = "lblSortBy"
        Me.lblSortBy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSortBy.Size = New System.Drawing.Size(155, 33)
        Me.lblSortBy.TabIndex = 617
        Me.lblSortBy.Text = "Sort By:"
        Me.lblSortBy.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSearchFor
        '
        Me.lblSearchFor.BackColor = System.Drawing.Color.White
        Me.lblSearchFor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSearchFor.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSearchFor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSearchFor.Location = New System.Drawing.Point(436, 8)
        Me.lblSearchFor.Name = "lblSearchFor"
        Me.lblSearchFor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSearchFor.Size = New System.Drawing.Size(155, 33)
        Me.lblSearchFor.TabIndex = 618
        Me.lblSearchFor.Text = "Search For:"
        Me.lblSearchFor.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSort
        '
        Me.txtSort.AcceptsReturn = True
        Me.txtSort.BackColor = System.Drawing.Color.Gray
        Me.txtSort.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSort.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtSort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSort.Location = New System.Drawing.Point(275, 8)
        Me.txtSort.MaxLength = 0
        Me.txtSort.Name = "txtSort"
        Me.txtSort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSort.Size = New System.Drawing.Size(155, 29)
        Me.txtSort.TabIndex = 619
        Me.txtSort.Text = " "
        '
        'lstSorts
        '
        Me.lstSorts.BackColor = System.Drawing.Color.Gold
        Me.lstSorts.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstSorts.FormattingEnabled = True
        Me.lstSorts.ItemHeight = 22
        Me.lstSorts.Location = New System.Drawing.Point(275, 47)
        Me.lstSorts.Name = "lstSorts"
        Me.lstSorts.Size = New System.Drawing.Size(155, 70)
        Me.lstSorts.TabIndex = 1
        '
        'lstSearches
        '
        Me.lstSearches.BackColor = System.Drawing.Color.Gold
        Me.lstSearches.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstSearches.FormattingEnabled = True
        Me.lstSearches.ItemHeight = 22
        Me.lstSearches.Location = New System.Drawing.Point(597, 8)
        Me.lstSearches.Name = "lstSearches"
        Me.lstSearches.Size = New System.Drawing.Size(171, 92)
        Me.lstSearches.TabIndex = 2
        '
        'frmIMSH001
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.lstSearches)
        Me.Controls.Add(Me.lstSorts)
        Me.Controls.Add(Me.txtSort)
        Me.Controls.Add(Me.lblSearchFor)
        Me.Controls.Add(Me.lblSortBy)
        Me.Controls.Add(Me.lstShopping)
        Me.Controls.Add(Me.txtShoppingList)
        Me.Controls.Add(Me.lblShoppingLists)
        Me.Controls.Add(Me.picUpdate)
        Me.Controls.Add(Me.txtUpdate)
        Me.Controls.Add(Me.picDelete)
        Me.Controls.Add(Me.txtDelete)
        Me.Controls.Add(Me.picAdd)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH001"
        Me.Text = "HERON Shopping Menu"
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
