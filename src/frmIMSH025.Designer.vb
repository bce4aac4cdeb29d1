<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH025
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents txtHelp As System.Windows.Forms.TextBox
	Public WithEvents txtFrom As System.Windows.Forms.TextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.txtHelp = New System.Windows.Forms.TextBox()
		Me.txtFrom = New System.Windows.Forms.TextBox()
		Me.SuspendLayout()
		Me.txtHelp.AcceptsReturn = True
		Me.txtHelp.BackColor = System.Drawing.Color.Silver
		Me.txtHelp.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtHelp.Font = New System.Drawing.Font("Palatino Linotype", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtHelp.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtHelp.Location = New System.Drawing.Point(12, 47)
		Me.txtHelp.MaxLength = 0
		Me.txtHelp.Multiline = True
		Me.txtHelp.Name = "txtHelp"
		Me.txtHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtHelp.Size = New System.Drawing.Size(360, 302)
		Me.txtHelp.TabIndex = 21
		Me.txtHelp.TabStop = False
		Me.txtFrom.AcceptsReturn = True
		Me.txtFrom.BackColor = System.Drawing.Color.Silver
		Me.txtFrom.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFrom.Font = New System.Drawing.Font("Palatino Linotype", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtFrom.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFrom.Location = New System.Drawing.Point(12, 12)
		Me.txtFrom.MaxLength = 0
		Me.txtFrom.Name = "txtFrom"
		Me.txtFrom.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFrom.Size = New System.Drawing.Size(360, 29)
		Me.txtFrom.TabIndex = 20
		Me.txtFrom.TabStop = False
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.DarkSlateBlue
		Me.ClientSize = New System.Drawing.Size(384, 361)
		Me.Controls.Add(Me.txtHelp)
		Me.Controls.Add(Me.txtFrom)
		Me.Name = "frmIMSH025"
		Me.Text = "HERON Context Sensitive Help"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
