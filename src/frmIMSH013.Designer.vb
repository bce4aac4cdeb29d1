<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH013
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH013))
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.lblShoppingLists = New System.Windows.Forms.Label()
        Me.lblNutrients = New System.Windows.Forms.Label()
        Me.lstShoppingLists = New System.Windows.Forms.ListBox()
        Me.lblStored = New System.Windows.Forms.Label()
        Me.lblArrivedHome = New System.Windows.Forms.Label()
        Me.lblLeftStore = New System.Windows.Forms.Label()
        Me.picUpdate = New System.Windows.Forms.PictureBox()
        Me.txtUpdate = New System.Windows.Forms.TextBox()
        Me.txtLeftTime = New System.Windows.Forms.TextBox()
        Me.txtLeftDate = New System.Windows.Forms.TextBox()
        Me.txtArriveTime = New System.Windows.Forms.TextBox()
        Me.txtArriveDate = New System.Windows.Forms.TextBox()
        Me.txtStorage = New System.Windows.Forms.TextBox()
        Me.lstStorage = New System.Windows.Forms.ListBox()
        Me.lblStorage = New System.Windows.Forms.Label()
        Me.lstNutrients = New System.Windows.Forms.ListBox()
        Me.txtStoredTime = New System.Windows.Forms.TextBox()
        Me.txtStoredDate = New System.Windows.Forms.TextBox()
        Me.lblStorage2 = New System.Windows.Forms.Label()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.picMenu.Location = New System.Drawing.Point(12, 12)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 608
        Me.picMenu.TabStop = False
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(12, 525)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(760, 29)
        Me.txtMessage.TabIndex = 610
        '
        'lblShoppingLists
        '
        Me.lblShoppingLists.BackColor = System.Drawing.Color.White
        Me.lblShoppingLists.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblShoppingLists.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblShoppingLists.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblShoppingLists.Location = New System.Drawing.Point(12, 156)
        Me.lblShoppingLists.Name = "lblShoppingLists"
        Me.lblShoppingLists.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblShoppingLists.Size = New System.Drawing.Size(155, 33)
        Me.lblShoppingLists.TabIndex = 621
        Me.lblShoppingLists.Text = "Shopping Lists:"
        Me.lblShoppingLists.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNutrients
        '
        Me.lblNutrients.BackColor = System.Drawing.Color.White
        Me.lblNutrients.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNutrients.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNutrients.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNutrients.Location = New System.Drawing.Point(343, 156)
        Me.lblNutrients.Name = "lblNutrients"
        Me.lblNutrients.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNutrients.Size = New System.Drawing.Size(107, 33)
        Me.lblNutrients.TabIndex = 622
        Me.lblNutrients.Text = "Nutrients:"
        Me.lblNutrients.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lstShoppingLists
        '
        Me.lstShoppingLists.BackColor = System.Drawing.Color.Gold
        Me.lstShoppingLists.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstShoppingLists.FormattingEnabled = True
        Me.lstShoppingLists.ItemHeight = 22
        Me.lstShoppingLists.Location = New System.Drawing.Point(12, 198)
        Me.lstShoppingLists.Name = "lstShoppingLists"
        Me.lstShoppingLists.Size = New System.Drawing.Size(325, 224)
        Me.lstShoppingLists.TabIndex = 1
        '
        'lblStored
        '
        Me.lblStored.BackColor = System.Drawing.Color.White
        Me.lblStored.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStored.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblStored.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStored.Location = New System.Drawing.Point(343, 444)
        Me.lblStored.Name = "lblStored"
        Me.lblStored.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStored.Size = New System.Drawing.Size(86, 29)
        Me.lblStored.TabIndex = 624
        Me.lblStored.Text = "Stored:"
        Me.lblStored.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblArrivedHome
        '
        Me.lblArrivedHome.BackColor = System.Drawing.Color.White
        Me.lblArrivedHome.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblArrivedHome.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblArrivedHome.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArrivedHome.Location = New System.Drawing.Point(12, 486)
        Me.lblArrivedHome.Name = "lblArrivedHome"
        Me.lblArrivedHome.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblArrivedHome.Size = New System.Drawing.Size(148, 29)
        Me.lblArrivedHome.TabIndex = 625
        Me.lblArrivedHome.Text = "Arrived Home:"
        Me.lblArrivedHome.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLeftStore
        '
        Me.lblLeftStore.BackColor = System.Drawing.Color.White
        Me.lblLeftStore.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLeftStore.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblLeftStore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLeftStore.Location = New System.Drawing.Point(12, 442)
        Me.lblLeftStore.Name = "lblLeftStore"
        Me.lblLeftStore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLeftStore.Size = New System.Drawing.Size(148, 29)
        Me.lblLeftStore.TabIndex = 626
        Me.lblLeftStore.Text = "Left the Store:"
        Me.lblLeftStore.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        Me.picUpdate.TabIndex = 628
        Me.picUpdate.TabStop = False
        '
        'txtUpdate
        '
        Me.txtUpdate.AcceptsReturn = True
        Me.txtUpdate.BackColor = System.Drawing.Color.Gold
        Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUpdate.Location = New System.Drawing.Point(114, 93)
        Me.txtUpdate.MaxLength = 0
        Me.txtUpdate.Name = "txtUpdate"
        Me.txtUpdate.ReadOnly = True
        Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
        Me.txtUpdate.TabIndex = 10
        Me.txtUpdate.Text = "Update"
        Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLeftTime
        '
        Me.txtLeftTime.BackColor = System.Drawing.Color.Gold
        Me.txtLeftTime.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtLeftTime.Location = New System.Drawing.Point(280, 442)
        Me.txtLeftTime.MaxLength = 5
        Me.txtLeftTime.Name = "txtLeftTime"
        Me.txtLeftTime.Size = New System.Drawing.Size(57, 29)
        Me.txtLeftTime.TabIndex = 3
        '
        'txtLeftDate
        '
        Me.txtLeftDate.BackColor = System.Drawing.Color.Gold
        Me.txtLeftDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtLeftDate.Location = New System.Drawing.Point(166, 442)
        Me.txtLeftDate.MaxLength = 10
        Me.txtLeftDate.Name = "txtLeftDate"
        Me.txtLeftDate.Size = New System.Drawing.Size(108, 29)
        Me.txtLeftDate.TabIndex = 2
        '
        'txtArriveTime
        '
        Me.txtArriveTime.BackColor = System.Drawing.Color.Gold
        Me.txtArriveTime.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtArriveTime.Location = New System.Drawing.Point(280, 486)
        Me.txtArriveTime.MaxLength = 5
        Me.txtArriveTime.Name = "txtArriveTime"
        Me.txtArriveTime.Size = New System.Drawing.Size(57, 29)
        Me.txtArriveTime.TabIndex = 5
        '
        'txtArriveDate
        '
        Me.txtArriveDate.BackColor = System.Drawing.Color.Gold
        Me.txtArriveDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtArriveDate.Location = New System.Drawing.Point(166, 486)
        Me.txtArriveDate.MaxLength = 10
        Me.txtArriveDate.Name = "txtArriveDate"
        Me.txtArriveDate.Size = New System.Drawing.Size(108, 29)
        Me.txtArriveDate.TabIndex = 4
        '
        'txtStorage
        '
        Me.txtStorage.BackColor = System.Drawing.Color.Gray
        Me.txtStorage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStorage.Location = New System.Drawing.Point(435, 486)
        Me.txtStorage.MaxLength = 100
        Me.txtStorage.Name = "txtStorage"
        Me.txtStorage.ReadOnly = True
        Me.txtStorage.Size = New System.Drawing.Size(179, 29)
        Me.txtStorage.TabIndex = 654
        '
        'lstStorage
        '
        Me.lstStorage.BackColor = System.Drawing.Color.Gold
        Me.lstStorage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstStorage.FormattingEnabled = True
        Me.lstStorage.ItemHeight = 22
        Me.lstStorage.Location = New System.Drawing.Point(619, 198)
        Me.lstStorage.Name = "lstStorage"
        Me.lstStorage.Size = New System.Drawing.Size(153, 224)
        Me.lstStorage.TabIndex = 9
        '
        'lblStorage
        '
        Me.lblStorage.BackColor = System.Drawing.Color.White
        Me.lblStorage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStorage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblStorage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStorage.Location = New System.Drawing.Point(619, 156)
        Me.lblStorage.Name = "lblStorage"
        Me.lblStorage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStorage.Size = New System.Drawing.Size(87, 33)
        Me.lblStorage.TabIndex = 652
        Me.lblStorage.Text = "Storage:"
        Me.lblStorage.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lstNutrients
        '
        Me.lstNutrients.BackColor = System.Drawing.Color.Gold
        Me.lstNutrients.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstNutrients.FormattingEnabled = True
        Me.lstNutrients.ItemHeight = 22
        Me.lstNutrients.Location = New System.Drawing.Point(343, 199)
        Me.lstNutrients.Name = "lstNutrients"
        Me.lstNutrients.Size = New System.Drawing.Size(271, 224)
        Me.lstNutrients.TabIndex = 6
        '
        'txtStoredTime
        '
        Me.txtStoredTime.BackColor = System.Drawing.Color.Gold
        Me.txtStoredTime.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtStoredTime.Location = New System.Drawing.Point(553, 444)
        Me.txtStoredTime.MaxLength = 5
        Me.txtStoredTime.Name = "txtStoredTime"
        Me.txtStoredTime.Size = New System.Drawing.Size(61, 29)
        Me.txtStoredTime.TabIndex = 8
        '
        'txtStoredDate
        '
        Me.txtStoredDate.BackColor = System.Drawing.Color.Gold
        Me.txtStoredDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtStoredDate.Location = New System.Drawing.Point(435, 444)
        Me.txtStoredDate.MaxLength = 10
        Me.txtStoredDate.Name = "txtStoredDate"
        Me.txtStoredDate.Size = New System.Drawing.Size(108, 29)
        Me.txtStoredDate.TabIndex = 7
        '
        'lblStorage2
        '
        Me.lblStorage2.BackColor = System.Drawing.Color.White
        Me.lblStorage2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStorage2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblStorage2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStorage2.Location = New System.Drawing.Point(343, 486)
        Me.lblStorage2.Name = "lblStorage2"
        Me.lblStorage2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStorage2.Size = New System.Drawing.Size(86, 29)
        Me.lblStorage2.TabIndex = 655
        Me.lblStorage2.Text = "Storage:"
        Me.lblStorage2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmIMSH013
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.lblStorage2)
        Me.Controls.Add(Me.txtStorage)
        Me.Controls.Add(Me.lstStorage)
        Me.Controls.Add(Me.lblStorage)
        Me.Controls.Add(Me.lstNutrients)
        Me.Controls.Add(Me.txtStoredTime)
        Me.Controls.Add(Me.txtStoredDate)
        Me.Controls.Add(Me.txtArriveTime)
        Me.Controls.Add(Me.txtArriveDate)
        Me.Controls.Add(Me.txtLeftTime)
        Me.Controls.Add(Me.txtLeftDate)
        Me.Controls.Add(Me.picUpdate)
        Me.Controls.Add(Me.txtUpdate)
        Me.Controls.Add(Me.lblLeftStore)
        Me.Controls.Add(Me.lblArrivedHome)
        Me.Controls.Add(Me.lblStored)
        Me.Controls.Add(Me.lstShoppingLists)
        Me.Controls.Add(Me.lblNutrients)
        Me.Controls.Add(Me.lblShoppingLists)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH013"
        Me.Text = "HERON - Store Purchased Items"
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Public WithEvents lblShoppingLists As System.Windows.Forms.Label
    Public WithEvents lblNutrients As System.Windows.Forms.Label
    Friend WithEvents lstShoppingLists As System.Windows.Forms.ListBox
    Public WithEvents lblStored As System.Windows.Forms.Label
    Public WithEvents lblArrivedHome As System.Windows.Forms.Label
    Public WithEvents lblLeftStore As System.Windows.Forms.Label
    Public WithEvents picUpdate As System.Windows.Forms.PictureBox
    Public WithEvents txtUpdate As System.Windows.Forms.TextBox
    Friend WithEvents txtLeftTime As System.Windows.Forms.TextBox
    Friend WithEvents txtLeftDate As System.Windows.Forms.TextBox
    Friend WithEvents txtArriveTime As System.Windows.Forms.TextBox
    Friend WithEvents txtArriveDate As System.Windows.Forms.TextBox
    Friend WithEvents txtStorage As System.Windows.Forms.TextBox
    Friend WithEvents lstStorage As System.Windows.Forms.ListBox
    Public WithEvents lblStorage As System.Windows.Forms.Label
    Friend WithEvents lstNutrients As System.Windows.Forms.ListBox
    Friend WithEvents txtStoredTime As System.Windows.Forms.TextBox
    Friend WithEvents txtStoredDate As System.Windows.Forms.TextBox
    Public WithEvents lblStorage2 As System.Windows.Forms.Label
End Class
