<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH059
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH059))
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.txtDeleteList = New System.Windows.Forms.TextBox()
        Me.txtAddList = New System.Windows.Forms.TextBox()
        Me.txtUpdateList = New System.Windows.Forms.TextBox()
        Me.txtPrintList = New System.Windows.Forms.TextBox()
        Me.txtExportList = New System.Windows.Forms.TextBox()
        Me.txtImportList = New System.Windows.Forms.TextBox()
        Me.lblLists = New System.Windows.Forms.Label()
        Me.lstLists = New System.Windows.Forms.ListBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(12, 94)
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
        Me.picMenu.Location = New System.Drawing.Point(12, 9)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 756
        Me.picMenu.TabStop = False
        '
        'txtDeleteList
        '
        Me.txtDeleteList.AcceptsReturn = True
        Me.txtDeleteList.BackColor = System.Drawing.Color.Gold
        Me.txtDeleteList.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDeleteList.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtDeleteList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDeleteList.Location = New System.Drawing.Point(607, 87)
        Me.txtDeleteList.MaxLength = 0
        Me.txtDeleteList.Name = "txtDeleteList"
        Me.txtDeleteList.ReadOnly = True
        Me.txtDeleteList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDeleteList.Size = New System.Drawing.Size(151, 29)
        Me.txtDeleteList.TabIndex = 3
        Me.txtDeleteList.Text = "Delete a List"
        Me.txtDeleteList.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAddList
        '
        Me.txtAddList.AcceptsReturn = True
        Me.txtAddList.BackColor = System.Drawing.Color.Gold
        Me.txtAddList.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddList.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtAddList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAddList.Location = New System.Drawing.Point(607, 48)
        Me.txtAddList.MaxLength = 0
        Me.txtAddList.Name = "txtAddList"
        Me.txtAddList.ReadOnly = True
        Me.txtAddList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAddList.Size = New System.Drawing.Size(151, 29)
        Me.txtAddList.TabIndex = 2
        Me.txtAddList.Text = "Add a List"
        Me.txtAddList.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUpdateList
        '
        Me.txtUpdateList.AcceptsReturn = True
        Me.txtUpdateList.BackColor = System.Drawing.Color.Gold
        Me.txtUpdateList.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUpdateList.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtUpdateList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUpdateList.Location = New System.Drawing.Point(607, 230)
        Me.txtUpdateList.MaxLength = 0
        Me.txtUpdateList.Name = "txtUpdateList"
        Me.txtUpdateList.ReadOnly = True
        Me.txtUpdateList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUpdateList.Size = New System.Drawing.Size(151, 29)
        Me.txtUpdateList.TabIndex = 7
        Me.txtUpdateList.Text = "Update a List"
        Me.txtUpdateList.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPrintList
        '
        Me.txtPrintList.AcceptsReturn = True
        Me.txtPrintList.BackColor = System.Drawing.Color.Gold
        Me.txtPrintList.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPrintList.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrintList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrintList.Location = New System.Drawing.Point(607, 195)
        Me.txtPrintList.MaxLength = 0
        Me.txtPrintList.Name = "txtPrintList"
        Me.txtPrintList.ReadOnly = True
        Me.txtPrintList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPrintList.Size = New System.Drawing.Size(151, 29)
        Me.txtPrintList.TabIndex = 6
        Me.txtPrintList.Text = "Print a List "
        Me.txtPrintList.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtExportList
        '
        Me.txtExportList.AcceptsReturn = True
        Me.txtExportList.BackColor = System.Drawing.Color.Gold
        Me.txtExportList.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExportList.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtExportList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExportList.Location = New System.Drawing.Point(607, 122)
        Me.txtExportList.MaxLength = 0
        Me.txtExportList.Name = "txtExportList"
        Me.txtExportList.ReadOnly = True
        Me.txtExportList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExportList.Size = New System.Drawing.Size(151, 29)
        Me.txtExportList.TabIndex = 4
        Me.txtExportList.Text = "Export a List"
        Me.txtExportList.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtImportList
        '
        Me.txtImportList.AcceptsReturn = True
        Me.txtImportList.BackColor = System.Drawing.Color.Gold
        Me.txtImportList.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtImportList.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtImportList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtImportList.Location = New System.Drawing.Point(607, 160)
        Me.txtImportList.MaxLength = 0
        Me.txtImportList.Name = "txtImportList"
        Me.txtImportList.ReadOnly = True
        Me.txtImportList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtImportList.Size = New System.Drawing.Size(151, 29)
        Me.txtImportList.TabIndex = 5
        Me.txtImportList.Text = "Import a List"
        Me.txtImportList.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLists
        '
        Me.lblLists.BackColor = System.Drawing.Color.Silver
        Me.lblLists.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLists.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblLists.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLists.Location = New System.Drawing.Point(115, 9)
        Me.lblLists.Name = "lblLists"
        Me.lblLists.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLists.Size = New System.Drawing.Size(106, 29)
        Me.lblLists.TabIndex = 763
        Me.lblLists.Text = "LISTS:"
        '
        'lstLists
        '
        Me.lstLists.BackColor = System.Drawing.Color.Gold
        Me.lstLists.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstLists.FormattingEnabled = True
        Me.lstLists.ItemHeight = 22
        Me.lstLists.Location = New System.Drawing.Point(115, 48)
        Me.lstLists.Name = "lstLists"
        Me.lstLists.Size = New System.Drawing.Size(477, 466)
        Me.lstLists.TabIndex = 1
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(12, 521)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(760, 29)
        Me.txtMessage.TabIndex = 768
        '
        'frmIMSH059
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.lstLists)
        Me.Controls.Add(Me.lblLists)
        Me.Controls.Add(Me.txtPrintList)
        Me.Controls.Add(Me.txtExportList)
        Me.Controls.Add(Me.txtImportList)
        Me.Controls.Add(Me.txtDeleteList)
        Me.Controls.Add(Me.txtAddList)
        Me.Controls.Add(Me.txtUpdateList)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH059"
        Me.Text = "HERON - Packing Lists"
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Public WithEvents txtDeleteList As System.Windows.Forms.TextBox
    Public WithEvents txtAddList As System.Windows.Forms.TextBox
    Public WithEvents txtUpdateList As System.Windows.Forms.TextBox
    Public WithEvents txtPrintList As System.Windows.Forms.TextBox
    Public WithEvents txtExportList As System.Windows.Forms.TextBox
    Public WithEvents txtImportList As System.Windows.Forms.TextBox
    Public WithEvents lblLists As System.Windows.Forms.Label
    Friend WithEvents lstLists As System.Windows.Forms.ListBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
End Class
