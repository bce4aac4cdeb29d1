<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH05E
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH05E))
    Me.txtChecklistID = New System.Windows.Forms.TextBox()
    Me.picPrint = New System.Windows.Forms.PictureBox()
    Me.txtPrint = New System.Windows.Forms.TextBox()
    Me.txtPrior = New System.Windows.Forms.TextBox()
    Me.picPrior = New System.Windows.Forms.PictureBox()
    Me.txtMessage = New System.Windows.Forms.TextBox()
    Me.txtMenu = New System.Windows.Forms.TextBox()
    Me.picMenu = New System.Windows.Forms.PictureBox()
    Me.lblLanguage = New System.Windows.Forms.Label()
    Me.txtLanguage = New System.Windows.Forms.TextBox()
    Me.lblMartialArt = New System.Windows.Forms.Label()
    Me.txtMartialArt = New System.Windows.Forms.TextBox()
    Me.lblChecklistType = New System.Windows.Forms.Label()
    Me.txtChecklistDesc = New System.Windows.Forms.TextBox()
    Me.lstItems = New System.Windows.Forms.ListView()
    Me.lblItems = New System.Windows.Forms.Label()
    Me.rtbPackingList = New System.Windows.Forms.RichTextBox()
    Me.picUpdate = New System.Windows.Forms.PictureBox()
    Me.txtUpdate = New System.Windows.Forms.TextBox()
    CType(Me.picPrint, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'txtChecklistID
    '
    Me.txtChecklistID.BackColor = System.Drawing.Color.Gray
    Me.txtChecklistID.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.txtChecklistID.Enabled = False
    Me.txtChecklistID.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
    Me.txtChecklistID.ForeColor = System.Drawing.SystemColors.WindowText
    Me.txtChecklistID.Location = New System.Drawing.Point(12, 278)
    Me.txtChecklistID.MaxLength = 0
    Me.txtChecklistID.Name = "txtChecklistID"
    Me.txtChecklistID.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtChecklistID.Size = New System.Drawing.Size(106, 29)
    Me.txtChecklistID.TabIndex = 821
    Me.txtChecklistID.Text = " "
    Me.txtChecklistID.Visible = False
    '
    'picPrint
    '
    Me.picPrint.BackColor = System.Drawing.SystemColors.Control
    Me.picPrint.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.picPrint.Cursor = System.Windows.Forms.Cursors.Default
    Me.picPrint.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.picPrint.ForeColor = System.Drawing.SystemColors.ControlText
    Me.picPrint.Image = CType(resources.GetObject("picPrint.Image"), System.Drawing.Image)
    Me.picPrint.Location = New System.Drawing.Point(185, 6)
    Me.picPrint.Name = "picPrint"
    Me.picPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.picPrint.Size = New System.Drawing.Size(81, 81)
    Me.picPrint.TabIndex = 820
    Me.picPrint.TabStop = False
    '
    'txtPrint
    '
    Me.txtPrint.AcceptsReturn = True
    Me.txtPrint.BackColor = System.Drawing.Color.Gold
    Me.txtPrint.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.txtPrint.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
    Me.txtPrint.ForeColor = System.Drawing.SystemColors.WindowText
    Me.txtPrint.Location = New System.Drawing.Point(185, 90)
    Me.txtPrint.MaxLength = 0
    Me.txtPrint.Name = "txtPrint"
    Me.txtPrint.ReadOnly = True
    Me.txtPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtPrint.Size = New System.Drawing.Size(81, 29)
    Me.txtPrint.TabIndex = 2
    Me.txtPrint.Text = "Print"
    Me.txtPrint.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'txtPrior
    '
    Me.txtPrior.BackColor = System.Drawing.Color.Gold
    Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
    Me.txtPrior.Location = New System.Drawing.Point(98, 90)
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
    Me.picPrior.Location = New System.Drawing.Point(98, 6)
    Me.picPrior.Name = "picPrior"
    Me.picPrior.Size = New System.Drawing.Size(81, 81)
    Me.picPrior.TabIndex = 817
    Me.picPrior.TabStop = False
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
    Me.txtMessage.TabIndex = 816
    '
    'txtMenu
    '
    Me.txtMenu.BackColor = System.Drawing.Color.Gold
    Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
    Me.txtMenu.Location = New System.Drawing.Point(12, 90)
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
    Me.picMenu.Location = New System.Drawing.Point(12, 6)
    Me.picMenu.Name = "picMenu"
    Me.picMenu.Size = New System.Drawing.Size(80, 80)
    Me.picMenu.TabIndex = 815
    Me.picMenu.TabStop = False
    '
    'lblLanguage
    '
    Me.lblLanguage.BackColor = System.Drawing.Color.White
    Me.lblLanguage.Cursor = System.Windows.Forms.Cursors.Default
    Me.lblLanguage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
    Me.lblLanguage.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblLanguage.Location = New System.Drawing.Point(12, 164)
    Me.lblLanguage.Name = "lblLanguage"
    Me.lblLanguage.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lblLanguage.Size = New System.Drawing.Size(128, 26)
    Me.lblLanguage.TabIndex = 847
    Me.lblLanguage.Text = "Language:"
    Me.lblLanguage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtLanguage
    '
    Me.txtLanguage.BackColor = System.Drawing.Color.White
    Me.txtLanguage.Enabled = False
    Me.txtLanguage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtLanguage.Location = New System.Drawing.Point(146, 164)
    Me.txtLanguage.MaxLength = 100
    Me.txtLanguage.Name = "txtLanguage"
    Me.txtLanguage.Size = New System.Drawing.Size(266, 29)
    Me.txtLanguage.TabIndex = 846
    '
    'lblMartialArt
    '
    Me.lblMartialArt.BackColor = System.Drawing.Color.White
    Me.lblMartialArt.Cursor = System.Windows.Forms.Cursors.Default
    Me.lblMartialArt.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
    Me.lblMartialArt.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblMartialArt.Location = New System.Drawing.Point(12, 129)
    Me.lblMartialArt.Name = "lblMartialArt"
    Me.lblMartialArt.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lblMartialArt.Size = New System.Drawing.Size(128, 26)
    Me.lblMartialArt.TabIndex = 845
    Me.lblMartialArt.Text = "Martial Art:"
    Me.lblMartialArt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtMartialArt
    '
    Me.txtMartialArt.BackColor = System.Drawing.Color.White
    Me.txtMartialArt.Enabled = False
    Me.txtMartialArt.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtMartialArt.Location = New System.Drawing.Point(146, 129)
    Me.txtMartialArt.MaxLength = 100
    Me.txtMartialArt.Name = "txtMartialArt"
    Me.txtMartialArt.Size = New System.Drawing.Size(266, 29)
    Me.txtMartialArt.TabIndex = 844
    '
    'lblChecklistType
    '
    Me.lblChecklistType.BackColor = System.Drawing.Color.White
    Me.lblChecklistType.Cursor = System.Windows.Forms.Cursors.Default
    Me.lblChecklistType.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
    Me.lblChecklistType.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblChecklistType.Location = New System.Drawing.Point(12, 200)
    Me.lblChecklistType.Name = "lblChecklistType"
    Me.lblChecklistType.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lblChecklistType.Size = New System.Drawing.Size(128, 26)
    Me.lblChecklistType.TabIndex = 849
    Me.lblChecklistType.Text = "Checklist Type:"
    Me.lblChecklistType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtChecklistDesc
    '
    Me.txtChecklistDesc.BackColor = System.Drawing.Color.White
    Me.txtChecklistDesc.Enabled = False
    Me.txtChecklistDesc.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtChecklistDesc.Location = New System.Drawing.Point(146, 199)
    Me.txtChecklistDesc.MaxLength = 100
    Me.txtChecklistDesc.Name = "txtChecklistDesc"
    Me.txtChecklistDesc.Size = New System.Drawing.Size(626, 29)
    Me.txtChecklistDesc.TabIndex = 848
    '
    'lstItems
    '
    Me.lstItems.BackColor = System.Drawing.Color.Gold
    Me.lstItems.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
    Me.lstItems.GridLines = True
    Me.lstItems.HideSelection = False
    Me.lstItems.Location = New System.Drawing.Point(146, 234)
    Me.lstItems.Name = "lstItems"
    Me.lstItems.Size = New System.Drawing.Size(626, 247)
    Me.lstItems.TabIndex = 3
    Me.lstItems.UseCompatibleStateImageBehavior = False
    Me.lstItems.View = System.Windows.Forms.View.Details
    '
    'lblItems
    '
    Me.lblItems.BackColor = System.Drawing.Color.White
    Me.lblItems.Cursor = System.Windows.Forms.Cursors.Default
    Me.lblItems.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
    Me.lblItems.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblItems.Location = New System.Drawing.Point(12, 234)
    Me.lblItems.Name = "lblItems"
    Me.lblItems.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lblItems.Size = New System.Drawing.Size(128, 26)
    Me.lblItems.TabIndex = 853
    Me.lblItems.Text = "Items:"
    Me.lblItems.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'rtbPackingList
    '
    Me.rtbPackingList.Font = New System.Drawing.Font("Palatino Linotype", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rtbPackingList.Location = New System.Drawing.Point(437, 6)
    Me.rtbPackingList.Name = "rtbPackingList"
    Me.rtbPackingList.Size = New System.Drawing.Size(335, 184)
    Me.rtbPackingList.TabIndex = 854
    Me.rtbPackingList.Text = ""
    '
    'picUpdate
    '
    Me.picUpdate.BackColor = System.Drawing.SystemColors.Control
    Me.picUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Default
    Me.picUpdate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.picUpdate.ForeColor = System.Drawing.SystemColors.ControlText
    Me.picUpdate.Image = CType(resources.GetObject("picUpdate.Image"), System.Drawing.Image)
    Me.picUpdate.Location = New System.Drawing.Point(272, 6)
    Me.picUpdate.Name = "picUpdate"
    Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.picUpdate.Size = New System.Drawing.Size(81, 81)
    Me.picUpdate.TabIndex = 856
    Me.picUpdate.TabStop = False
    '
    'txtUpdate
    '
    Me.txtUpdate.AcceptsReturn = True
    Me.txtUpdate.BackColor = System.Drawing.Color.Gold
    Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
    Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
    Me.txtUpdate.Location = New System.Drawing.Point(272, 90)
    Me.txtUpdate.MaxLength = 0
    Me.txtUpdate.Name = "txtUpdate"
    Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
    Me.txtUpdate.TabIndex = 4
    Me.txtUpdate.Text = "Update"
    Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'frmIMSH05E
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.ClientSize = New System.Drawing.Size(784, 562)
    Me.Controls.Add(Me.picUpdate)
    Me.Controls.Add(Me.txtUpdate)
    Me.Controls.Add(Me.rtbPackingList)
    Me.Controls.Add(Me.lstItems)
    Me.Controls.Add(Me.lblItems)
    Me.Controls.Add(Me.lblChecklistType)
    Me.Controls.Add(Me.txtChecklistDesc)
    Me.Controls.Add(Me.lblLanguage)
    Me.Controls.Add(Me.txtLanguage)
    Me.Controls.Add(Me.lblMartialArt)
    Me.Controls.Add(Me.txtMartialArt)
    Me.Controls.Add(Me.txtChecklistID)
    Me.Controls.Add(Me.picPrint)
    Me.Controls.Add(Me.txtPrint)
    Me.Controls.Add(Me.txtPrior)
    Me.Controls.Add(Me.picPrior)
    Me.Controls.Add(Me.txtMessage)
    Me.Controls.Add(Me.txtMenu)
    Me.Controls.Add(Me.picMenu)
    Me.Name = "frmIMSH05E"
    Me.Text = "HERON - Print a Student Checklist"
    CType(Me.picPrint, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

End Sub
    Public WithEvents txtChecklistID As System.Windows.Forms.TextBox
    Public WithEvents picPrint As System.Windows.Forms.PictureBox
    Public WithEvents txtPrint As System.Windows.Forms.TextBox
    Friend WithEvents txtPrior As System.Windows.Forms.TextBox
    Friend WithEvents picPrior As System.Windows.Forms.PictureBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Public WithEvents lblLanguage As System.Windows.Forms.Label
    Friend WithEvents txtLanguage As System.Windows.Forms.TextBox
    Public WithEvents lblMartialArt As System.Windows.Forms.Label
    Friend WithEvents txtMartialArt As System.Windows.Forms.TextBox
    Public WithEvents lblChecklistType As System.Windows.Forms.Label
    Friend WithEvents txtChecklistDesc As System.Windows.Forms.TextBox
    Friend WithEvents lstItems As System.Windows.Forms.ListView
    Public WithEvents lblItems As System.Windows.Forms.Label
    Friend WithEvents rtbPackingList As System.Windows.Forms.RichTextBox
    Public WithEvents picUpdate As System.Windows.Forms.PictureBox
    Public WithEvents txtUpdate As System.Windows.Forms.TextBox
End Class
