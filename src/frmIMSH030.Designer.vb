<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH030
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH030))
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.lstAddresses = New System.Windows.Forms.ListBox()
        Me.txtCounty = New System.Windows.Forms.TextBox()
        Me.lblCounty = New System.Windows.Forms.Label()
        Me.lstCounties = New System.Windows.Forms.ListBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.lblCities = New System.Windows.Forms.Label()
        Me.lstCities = New System.Windows.Forms.ListBox()
        Me.txtSubCountry = New System.Windows.Forms.TextBox()
        Me.lblSubCountry = New System.Windows.Forms.Label()
        Me.lstStates = New System.Windows.Forms.ListBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.lblDesc = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.picAdd = New System.Windows.Forms.PictureBox()
        Me.txtAdd = New System.Windows.Forms.TextBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.picUpdate = New System.Windows.Forms.PictureBox()
        Me.txtUpdate = New System.Windows.Forms.TextBox()
        Me.picDelete = New System.Windows.Forms.PictureBox()
        Me.txtDelete = New System.Windows.Forms.TextBox()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtAddress
        '
        Me.txtAddress.AcceptsReturn = True
        Me.txtAddress.BackColor = System.Drawing.Color.Gold
        Me.txtAddress.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddress.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtAddress.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAddress.Location = New System.Drawing.Point(473, 303)
        Me.txtAddress.MaxLength = 0
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAddress.Size = New System.Drawing.Size(299, 29)
        Me.txtAddress.TabIndex = 5
        Me.txtAddress.TabStop = False
        Me.txtAddress.Text = " "
        '
        'lblAddress
        '
        Me.lblAddress.BackColor = System.Drawing.Color.Silver
        Me.lblAddress.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAddress.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAddress.Location = New System.Drawing.Point(473, 271)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAddress.Size = New System.Drawing.Size(126, 29)
        Me.lblAddress.TabIndex = 753
        Me.lblAddress.Text = "Addresses:"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstAddresses
        '
        Me.lstAddresses.BackColor = System.Drawing.Color.Gold
        Me.lstAddresses.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstAddresses.FormattingEnabled = True
        Me.lstAddresses.ItemHeight = 22
        Me.lstAddresses.Location = New System.Drawing.Point(473, 342)
        Me.lstAddresses.Name = "lstAddresses"
        Me.lstAddresses.Size = New System.Drawing.Size(299, 136)
        Me.lstAddresses.TabIndex = 6
        '
        'txtCounty
        '
        Me.txtCounty.AcceptsReturn = True
        Me.txtCounty.BackColor = System.Drawing.SystemColors.Window
        Me.txtCounty.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCounty.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtCounty.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCounty.Location = New System.Drawing.Point(473, 44)
        Me.txtCounty.MaxLength = 0
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCounty.Size = New System.Drawing.Size(297, 29)
        Me.txtCounty.TabIndex = 752
        Me.txtCounty.TabStop = False
        Me.txtCounty.Text = " "
        '
        'lblCounty
        '
        Me.lblCounty.BackColor = System.Drawing.Color.Silver
        Me.lblCounty.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCounty.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblCounty.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCounty.Location = New System.Drawing.Point(473, 12)
        Me.lblCounty.Name = "lblCounty"
        Me.lblCounty.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCounty.Size = New System.Drawing.Size(126, 29)
        Me.lblCounty.TabIndex = 751
        Me.lblCounty.Text = "County:"
        Me.lblCounty.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstCounties
        '
        Me.lstCounties.BackColor = System.Drawing.Color.Gold
        Me.lstCounties.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstCounties.FormattingEnabled = True
        Me.lstCounties.ItemHeight = 22
        Me.lstCounties.Location = New System.Drawing.Point(473, 83)
        Me.lstCounties.Name = "lstCounties"
        Me.lstCounties.Size = New System.Drawing.Size(297, 180)
        Me.lstCounties.TabIndex = 2
        '
        'txtCity
        '
        Me.txtCity.AcceptsReturn = True
        Me.txtCity.BackColor = System.Drawing.Color.Gold
        Me.txtCity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCity.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtCity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCity.Location = New System.Drawing.Point(98, 303)
        Me.txtCity.MaxLength = 0
        Me.txtCity.Name = "txtCity"
        Me.txtCity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCity.Size = New System.Drawing.Size(355, 29)
        Me.txtCity.TabIndex = 3
        Me.txtCity.TabStop = False
        Me.txtCity.Text = " "
        '
        'lblCities
        '
        Me.lblCities.BackColor = System.Drawing.Color.Silver
        Me.lblCities.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCities.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblCities.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCities.Location = New System.Drawing.Point(98, 271)
        Me.lblCities.Name = "lblCities"
        Me.lblCities.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCities.Size = New System.Drawing.Size(126, 29)
        Me.lblCities.TabIndex = 749
        Me.lblCities.Text = "Cities:"
        Me.lblCities.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstCities
        '
        Me.lstCities.BackColor = System.Drawing.Color.Gold
        Me.lstCities.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstCities.FormattingEnabled = True
        Me.lstCities.ItemHeight = 22
        Me.lstCities.Location = New System.Drawing.Point(98, 342)
        Me.lstCities.Name = "lstCities"
        Me.lstCities.Size = New System.Drawing.Size(355, 136)
        Me.lstCities.TabIndex = 4
        '
        'txtSubCountry
        '
        Me.txtSubCountry.AcceptsReturn = True
        Me.txtSubCountry.BackColor = System.Drawing.SystemColors.Window
        Me.txtSubCountry.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSubCountry.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtSubCountry.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSubCountry.Location = New System.Drawing.Point(98, 44)
        Me.txtSubCountry.MaxLength = 0
        Me.txtSubCountry.Name = "txtSubCountry"
        Me.txtSubCountry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSubCountry.Size = New System.Drawing.Size(355, 29)
        Me.txtSubCountry.TabIndex = 748
        Me.txtSubCountry.TabStop = False
        Me.txtSubCountry.Text = " "
        '
        'lblSubCountry
        '
        Me.lblSubCountry.BackColor = System.Drawing.Color.Silver
        Me.lblSubCountry.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSubCountry.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblSubCountry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSubCountry.Location = New System.Drawing.Point(98, 12)
        Me.lblSubCountry.Name = "lblSubCountry"
        Me.lblSubCountry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSubCountry.Size = New System.Drawing.Size(126, 29)
        Me.lblSubCountry.TabIndex = 747
        Me.lblSubCountry.Text = "Sub-country:"
        Me.lblSubCountry.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstStates
        '
        Me.lstStates.BackColor = System.Drawing.Color.Gold
        Me.lstStates.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstStates.FormattingEnabled = True
        Me.lstStates.ItemHeight = 22
        Me.lstStates.Location = New System.Drawing.Point(98, 83)
        Me.lstStates.Name = "lstStates"
        Me.lstStates.Size = New System.Drawing.Size(355, 180)
        Me.lstStates.TabIndex = 1
        '
        'txtDescription
        '
        Me.txtDescription.AcceptsReturn = True
        Me.txtDescription.BackColor = System.Drawing.Color.Gold
        Me.txtDescription.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDescription.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtDescription.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDescription.Location = New System.Drawing.Point(134, 489)
        Me.txtDescription.MaxLength = 0
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDescription.Size = New System.Drawing.Size(638, 29)
        Me.txtDescription.TabIndex = 7
        Me.txtDescription.Text = " "
        '
        'lblDesc
        '
        Me.lblDesc.BackColor = System.Drawing.Color.Silver
        Me.lblDesc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDesc.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblDesc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDesc.Location = New System.Drawing.Point(12, 489)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDesc.Size = New System.Drawing.Size(114, 29)
        Me.lblDesc.TabIndex = 746
        Me.lblDesc.Text = "Description:"
        Me.lblDesc.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(12, 528)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(760, 29)
        Me.txtMessage.TabIndex = 744
        '
        'picAdd
        '
        Me.picAdd.BackColor = System.Drawing.SystemColors.Control
        Me.picAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.picAdd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picAdd.Image = CType(resources.GetObject("picAdd.Image"), System.Drawing.Image)
        Me.picAdd.Location = New System.Drawing.Point(12, 130)
        Me.picAdd.Name = "picAdd"
        Me.picAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picAdd.Size = New System.Drawing.Size(81, 81)
        Me.picAdd.TabIndex = 743
        Me.picAdd.TabStop = False
        '
        'txtAdd
        '
        Me.txtAdd.AcceptsReturn = True
        Me.txtAdd.BackColor = System.Drawing.Color.Gold
        Me.txtAdd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAdd.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtAdd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdd.Location = New System.Drawing.Point(12, 213)
        Me.txtAdd.MaxLength = 0
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAdd.Size = New System.Drawing.Size(81, 29)
        Me.txtAdd.TabIndex = 8
        Me.txtAdd.Text = "Add"
        Me.txtAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(12, 92)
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
        Me.picMenu.Location = New System.Drawing.Point(12, 10)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 742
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
        Me.picUpdate.Location = New System.Drawing.Point(12, 372)
        Me.picUpdate.Name = "picUpdate"
        Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picUpdate.Size = New System.Drawing.Size(81, 81)
        Me.picUpdate.TabIndex = 758
        Me.picUpdate.TabStop = False
        '
        'txtUpdate
        '
        Me.txtUpdate.AcceptsReturn = True
        Me.txtUpdate.BackColor = System.Drawing.Color.Gold
        Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUpdate.Location = New System.Drawing.Point(12, 453)
        Me.txtUpdate.MaxLength = 0
        Me.txtUpdate.Name = "txtUpdate"
        Me.txtUpdate.ReadOnly = True
        Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
        Me.txtUpdate.TabIndex = 10
        Me.txtUpdate.Text = "Update"
        Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picDelete
        '
        Me.picDelete.BackColor = System.Drawing.SystemColors.Control
        Me.picDelete.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.picDelete.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picDelete.Image = CType(resources.GetObject("picDelete.Image"), System.Drawing.Image)
        Me.picDelete.Location = New System.Drawing.Point(12, 250)
        Me.picDelete.Name = "picDelete"
        Me.picDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picDelete.Size = New System.Drawing.Size(81, 86)
        Me.picDelete.TabIndex = 757
        Me.picDelete.TabStop = False
        '
        'txtDelete
        '
        Me.txtDelete.AcceptsReturn = True
        Me.txtDelete.BackColor = System.Drawing.Color.Gold
        Me.txtDelete.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDelete.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtDelete.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDelete.Location = New System.Drawing.Point(12, 336)
        Me.txtDelete.MaxLength = 0
        Me.txtDelete.Name = "txtDelete"
        Me.txtDelete.ReadOnly = True
        Me.txtDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDelete.Size = New System.Drawing.Size(81, 29)
        Me.txtDelete.TabIndex = 9
        Me.txtDelete.Text = "Delete"
        Me.txtDelete.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmIMSH030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.picUpdate)
        Me.Controls.Add(Me.txtUpdate)
        Me.Controls.Add(Me.picDelete)
        Me.Controls.Add(Me.txtDelete)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.lblAddress)
        Me.Controls.Add(Me.lstAddresses)
        Me.Controls.Add(Me.txtCounty)
        Me.Controls.Add(Me.lblCounty)
        Me.Controls.Add(Me.lstCounties)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.lblCities)
        Me.Controls.Add(Me.lstCities)
        Me.Controls.Add(Me.txtSubCountry)
        Me.Controls.Add(Me.lblSubCountry)
        Me.Controls.Add(Me.lstStates)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.lblDesc)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.picAdd)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH030"
        Me.Text = "HERON - Add, Delete or Update a Location "
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents txtAddress As System.Windows.Forms.TextBox
    Public WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lstAddresses As System.Windows.Forms.ListBox
    Public WithEvents txtCounty As System.Windows.Forms.TextBox
    Public WithEvents lblCounty As System.Windows.Forms.Label
    Friend WithEvents lstCounties As System.Windows.Forms.ListBox
    Public WithEvents txtCity As System.Windows.Forms.TextBox
    Public WithEvents lblCities As System.Windows.Forms.Label
    Friend WithEvents lstCities As System.Windows.Forms.ListBox
    Public WithEvents txtSubCountry As System.Windows.Forms.TextBox
    Public WithEvents lblSubCountry As System.Windows.Forms.Label
    Friend WithEvents lstStates As System.Windows.Forms.ListBox
    Public WithEvents txtDescription As System.Windows.Forms.TextBox
    Public WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Public WithEvents picAdd As System.Windows.Forms.PictureBox
    Public WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Public WithEvents picUpdate As System.Windows.Forms.PictureBox
    Public WithEvents txtUpdate As System.Windows.Forms.TextBox
    Public WithEvents picDelete As System.Windows.Forms.PictureBox
    Public WithEvents txtDelete As System.Windows.Forms.TextBox
End Class
