<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH016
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH016))
        Me.lstNutrients = New System.Windows.Forms.ListView()
        Me.txtDuration = New System.Windows.Forms.TextBox()
        Me.txtConsumeTime = New System.Windows.Forms.TextBox()
        Me.txtConsumeDate = New System.Windows.Forms.TextBox()
        Me.lblConsumed = New System.Windows.Forms.Label()
        Me.lblDuration = New System.Windows.Forms.Label()
        Me.picUpdate = New System.Windows.Forms.PictureBox()
        Me.txtUpdate = New System.Windows.Forms.TextBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstNutrients
        '
        Me.lstNutrients.BackColor = System.Drawing.Color.Gold
        Me.lstNutrients.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstNutrients.GridLines = True
        Me.lstNutrients.HideSelection = False
        Me.lstNutrients.Location = New System.Drawing.Point(12, 136)
        Me.lstNutrients.Name = "lstNutrients"
        Me.lstNutrients.Size = New System.Drawing.Size(760, 340)
        Me.lstNutrients.TabIndex = 1
        Me.lstNutrients.UseCompatibleStateImageBehavior = False
        Me.lstNutrients.View = System.Windows.Forms.View.Details
        '
        'txtDuration
        '
        Me.txtDuration.BackColor = System.Drawing.Color.Gold
        Me.txtDuration.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtDuration.Location = New System.Drawing.Point(446, 482)
        Me.txtDuration.MaxLength = 4
        Me.txtDuration.Name = "txtDuration"
        Me.txtDuration.Size = New System.Drawing.Size(61, 29)
        Me.txtDuration.TabIndex = 4
        '
        'txtConsumeTime
        '
        Me.txtConsumeTime.BackColor = System.Drawing.Color.Gold
        Me.txtConsumeTime.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtConsumeTime.Location = New System.Drawing.Point(269, 482)
        Me.txtConsumeTime.MaxLength = 5
        Me.txtConsumeTime.Name = "txtConsumeTime"
        Me.txtConsumeTime.Size = New System.Drawing.Size(61, 29)
        Me.txtConsumeTime.TabIndex = 3
        '
        'txtConsumeDate
        '
        Me.txtConsumeDate.BackColor = System.Drawing.Color.Gold
        Me.txtConsumeDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtConsumeDate.Location = New System.Drawing.Point(155, 482)
        Me.txtConsumeDate.MaxLength = 10
        Me.txtConsumeDate.Name = "txtConsumeDate"
        Me.txtConsumeDate.Size = New System.Drawing.Size(108, 29)
        Me.txtConsumeDate.TabIndex = 2
        '
        'lblConsumed
        '
        Me.lblConsumed.BackColor = System.Drawing.Color.White
        Me.lblConsumed.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConsumed.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblConsumed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConsumed.Location = New System.Drawing.Point(12, 482)
        Me.lblConsumed.Name = "lblConsumed"
        Me.lblConsumed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConsumed.Size = New System.Drawing.Size(135, 29)
        Me.lblConsumed.TabIndex = 675
        Me.lblConsumed.Text = "Consumed:"
        Me.lblConsumed.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDuration
        '
        Me.lblDuration.BackColor = System.Drawing.Color.White
        Me.lblDuration.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDuration.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDuration.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDuration.Location = New System.Drawing.Point(336, 482)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDuration.Size = New System.Drawing.Size(104, 29)
        Me.lblDuration.TabIndex = 674
        Me.lblDuration.Text = "Duration:"
        Me.lblDuration.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'picUpdate
        '
        Me.picUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.picUpdate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.picUpdate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picUpdate.Image = CType(resources.GetObject("picUpdate.Image"), System.Drawing.Image)
        Me.picUpdate.Location = New System.Drawing.Point(114, 13)
        Me.picUpdate.Name = "picUpdate"
        Me.picUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picUpdate.Size = New System.Drawing.Size(81, 81)
        Me.picUpdate.TabIndex = 673
        Me.picUpdate.TabStop = False
        '
        'txtUpdate
        '
        Me.txtUpdate.AcceptsReturn = True
        Me.txtUpdate.BackColor = System.Drawing.Color.Gold
        Me.txtUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUpdate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtUpdate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUpdate.Location = New System.Drawing.Point(114, 97)
        Me.txtUpdate.MaxLength = 0
        Me.txtUpdate.Name = "txtUpdate"
        Me.txtUpdate.ReadOnly = True
        Me.txtUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUpdate.Size = New System.Drawing.Size(81, 29)
        Me.txtUpdate.TabIndex = 5
        Me.txtUpdate.Text = "Update"
        Me.txtUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(12, 97)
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
        Me.picMenu.Location = New System.Drawing.Point(12, 13)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 672
        Me.picMenu.TabStop = False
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
        Me.txtMessage.TabIndex = 680
        '
        'frmIMSH016
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.lstNutrients)
        Me.Controls.Add(Me.txtDuration)
        Me.Controls.Add(Me.txtConsumeTime)
        Me.Controls.Add(Me.txtConsumeDate)
        Me.Controls.Add(Me.lblConsumed)
        Me.Controls.Add(Me.lblDuration)
        Me.Controls.Add(Me.picUpdate)
        Me.Controls.Add(Me.txtUpdate)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH016"
        Me.Text = "HERON - Consume Prepared and Cooked Nutrients"
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstNutrients As System.Windows.Forms.ListView
    Friend WithEvents txtDuration As System.Windows.Forms.TextBox
    Friend WithEvents txtConsumeTime As System.Windows.Forms.TextBox
    Friend WithEvents txtConsumeDate As System.Windows.Forms.TextBox
    Public WithEvents lblConsumed As System.Windows.Forms.Label
    Public WithEvents lblDuration As System.Windows.Forms.Label
    Public WithEvents picUpdate As System.Windows.Forms.PictureBox
    Public WithEvents txtUpdate As System.Windows.Forms.TextBox
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
End Class
