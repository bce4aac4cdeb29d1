<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH018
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH018))
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.lstContinents = New System.Windows.Forms.ListBox()
        Me.txtContinent = New System.Windows.Forms.TextBox()
        Me.lblContinent = New System.Windows.Forms.Label()
        Me.txtLoad = New System.Windows.Forms.TextBox()
        Me.picUpdate = New System.Windows.Forms.PictureBox()
        Me.txtUpdate = New System.Windows.Forms.TextBox()
        Me.lblSubCountry = New System.Windows.Forms.Label()
        Me.lstSubCountries = New System.Windows.Forms.ListBox()
        Me.txtSubCountry = New System.Windows.Forms.TextBox()
        Me.lblCountry = New System.Windows.Forms.Label()
        Me.lstCountries = New System.Windows.Forms.ListBox()
        Me.txtCountry = New System.Windows.Forms.TextBox()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(12, 520)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(763, 29)
        Me.txtMessage.TabIndex = 692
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
        Me.picMenu.Location = New System.Drawing.Point(12, 11)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 691
        Me.picMenu.TabStop = False
        '
        'lstContinents
        '
        Me.lstContinents.BackColor = System.Drawing.Color.Gold
        Me.lstContinents.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstContinents.FormattingEnabled = True
        Me.lstContinents.ItemHeight = 22
        Me.lstContinents.Location = New System.Drawing.Point(12, 211)
        Me.lstContinents.Name = "lstContinents"
        Me.lstContinents.Size = New System.Drawing.Size(235, 246)
        Me.lstContinents.TabIndex = 1
        '
        'txtContinent
        '
        Me.txtContinent.AcceptsReturn = True
        Me.txtContinent.BackColor = System.Drawing.SystemColors.Window
        Me.txtContinent.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtContinent.Enabled = False
        Me.txtContinent.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtContinent.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtContinent.Location = New System.Drawing.Point(12, 172)
        Me.txtContinent.MaxLength = 0
        Me.txtContinent.Name = "txtContinent"
        Me.txtContinent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtContinent.Size = New System.Drawing.Size(235, 29)
        Me.txtContinent.TabIndex = 695
        Me.txtContinent.TabStop = False
        Me.txtContinent.Text = " "
        '
        'lblContinent
        '
        Me.lblContinent.BackColor = System.Drawing.SystemColors.Control
        Me.lblContinent.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContinent.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblContinent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContinent.Location = New System.Drawing.Point(12, 136)
        Me.lblContinent.Name = "lblContinent"
        Me.lblContinent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContinent.Size = New System.Drawing.Size(111, 29)
        Me.lblContinent.TabIndex = 696
        Me.lblContinent.Text = "Continent:"
        Me.lblContinent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLoad
        '
        Me.txtLoad.BackColor = System.Drawing.Color.Gold
        Me.txtLoad.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtLoad.Location = New System.Drawing.Point(129, 136)
        Me.txtLoad.Name = "txtLoad"
        Me.txtLoad.ReadOnly = True
        Me.txtLoad.Size = New System.Drawing.Size(80, 29)
        Me.txtLoad.TabIndex = 5
        Me.txtLoad.Text = "Load"
        Me.txtLoad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLoad.Visible = False
        '
        'picUpdate
        '
        Me.picUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.picUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.picUpdate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picUpdate.Image = CType(resources.GetObject("picUpdate.Image"), System.Drawing.Image)
        Me.picUpdate.Location = New System.Drawing.Point(107, 11)
        Me.picUpdate.Name = "picUpdate"
        Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picUpdate.Size = New System.Drawing.Size(81, 81)
        Me.picUpdate.TabIndex = 704
        Me.picUpdate.TabStop = False
        '
        'txtUpdate
        '
        Me.txtUpdate.AcceptsReturn = True
        Me.txtUpdate.BackColor = System.Drawing.Color.Gold
        Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUpdate.Location = New System.Drawing.Point(107, 94)
        Me.txtUpdate.MaxLength = 0
        Me.txtUpdate.Name = "txtUpdate"
        Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
        Me.txtUpdate.TabIndex = 4
        Me.txtUpdate.Text = "Update"
        Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSubCountry
        '
        Me.lblSubCountry.BackColor = System.Drawing.SystemColors.Control
        Me.lblSubCountry.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSubCountry.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblSubCountry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSubCountry.Location = New System.Drawing.Point(549, 11)
        Me.lblSubCountry.Name = "lblSubCountry"
        Me.lblSubCountry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSubCountry.Size = New System.Drawing.Size(125, 33)
        Me.lblSubCountry.TabIndex = 703
        Me.lblSubCountry.Text = "Sub-country:"
        Me.lblSubCountry.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstSubCountries
        '
        Me.lstSubCountries.BackColor = System.Drawing.Color.Gold
        Me.lstSubCountries.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstSubCountries.FormattingEnabled = True
        Me.lstSubCountries.ItemHeight = 22
        Me.lstSubCountries.Location = New System.Drawing.Point(549, 94)
        Me.lstSubCountries.Name = "lstSubCountries"
        Me.lstSubCountries.Size = New System.Drawing.Size(226, 400)
        Me.lstSubCountries.TabIndex = 3
        '
        'txtSubCountry
        '
        Me.txtSubCountry.AcceptsReturn = True
        Me.txtSubCountry.BackColor = System.Drawing.SystemColors.Window
        Me.txtSubCountry.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSubCountry.Enabled = False
        Me.txtSubCountry.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtSubCountry.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSubCountry.Location = New System.Drawing.Point(549, 55)
        Me.txtSubCountry.MaxLength = 0
        Me.txtSubCountry.Name = "txtSubCountry"
        Me.txtSubCountry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSubCountry.Size = New System.Drawing.Size(226, 29)
        Me.txtSubCountry.TabIndex = 702
        Me.txtSubCountry.TabStop = False
        Me.txtSubCountry.Text = " "
        '
        'lblCountry
        '
        Me.lblCountry.BackColor = System.Drawing.SystemColors.Control
        Me.lblCountry.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCountry.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lblCountry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCountry.Location = New System.Drawing.Point(257, 11)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCountry.Size = New System.Drawing.Size(85, 33)
        Me.lblCountry.TabIndex = 701
        Me.lblCountry.Text = "Country:"
        Me.lblCountry.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstCountries
        '
        Me.lstCountries.BackColor = System.Drawing.Color.Gold
        Me.lstCountries.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstCountries.FormattingEnabled = True
        Me.lstCountries.ItemHeight = 22
        Me.lstCountries.Location = New System.Drawing.Point(257, 94)
        Me.lstCountries.Name = "lstCountries"
        Me.lstCountries.Size = New System.Drawing.Size(287, 400)
        Me.lstCountries.TabIndex = 2
        '
        'txtCountry
        '
        Me.txtCountry.AcceptsReturn = True
        Me.txtCountry.BackColor = System.Drawing.SystemColors.Window
        Me.txtCountry.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCountry.Enabled = False
        Me.txtCountry.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtCountry.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCountry.Location = New System.Drawing.Point(257, 55)
        Me.txtCountry.MaxLength = 0
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCountry.Size = New System.Drawing.Size(287, 29)
        Me.txtCountry.TabIndex = 700
        Me.txtCountry.TabStop = False
        Me.txtCountry.Text = " "
        '
        'frmIMSH018
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.picUpdate)
        Me.Controls.Add(Me.txtUpdate)
        Me.Controls.Add(Me.lblSubCountry)
        Me.Controls.Add(Me.lstSubCountries)
        Me.Controls.Add(Me.txtSubCountry)
        Me.Controls.Add(Me.lblCountry)
        Me.Controls.Add(Me.lstCountries)
        Me.Controls.Add(Me.txtCountry)
        Me.Controls.Add(Me.lstContinents)
        Me.Controls.Add(Me.txtContinent)
        Me.Controls.Add(Me.lblContinent)
        Me.Controls.Add(Me.txtLoad)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH018"
        Me.Text = "HERON - Countries and sub-countries "
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtMessage As TextBox
    Friend WithEvents txtMenu As TextBox
    Friend WithEvents picMenu As PictureBox
    Friend WithEvents lstContinents As ListBox
    Public WithEvents txtContinent As TextBox
    Public WithEvents lblContinent As Label
    Friend WithEvents txtLoad As TextBox
    Public WithEvents picUpdate As PictureBox
    Public WithEvents txtUpdate As TextBox
    Public WithEvents lblSubCountry As Label
    Friend WithEvents lstSubCountries As ListBox
    Public WithEvents txtSubCountry As TextBox
    Public WithEvents lblCountry As Label
    Friend WithEvents lstCountries As ListBox
    Public WithEvents txtCountry As TextBox
End Class
