<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH011
#Region "Windows Form Designer generated code "
	Public Sub New()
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
	Friend WithEvents txtMenu As System.Windows.Forms.TextBox
	Friend WithEvents picMenu As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH011))
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtGreatBlue = New System.Windows.Forms.TextBox()
        Me.picHeron1 = New System.Windows.Forms.PictureBox()
        Me.txtGreatWhiteHeron = New System.Windows.Forms.TextBox()
        Me.picWhiteHeron = New System.Windows.Forms.PictureBox()
        Me.txtGreyHeron = New System.Windows.Forms.TextBox()
        Me.picGreyHeron = New System.Windows.Forms.PictureBox()
        Me.txtCocoi = New System.Windows.Forms.TextBox()
        Me.picCocoi = New System.Windows.Forms.PictureBox()
        Me.txtText8 = New System.Windows.Forms.TextBox()
        Me.txtText2 = New System.Windows.Forms.TextBox()
        Me.txtText1 = New System.Windows.Forms.TextBox()
        Me.txtText7 = New System.Windows.Forms.TextBox()
        Me.txtText6 = New System.Windows.Forms.TextBox()
        Me.txtText5 = New System.Windows.Forms.TextBox()
        Me.txtText4 = New System.Windows.Forms.TextBox()
        Me.txtText3 = New System.Windows.Forms.TextBox()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHeron1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWhiteHeron, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGreyHeron, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCocoi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(12, 91)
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
        Me.picMenu.TabIndex = 620
        Me.picMenu.TabStop = False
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
        Me.txtMessage.TabIndex = 621
        '
        'txtGreatBlue
        '
        Me.txtGreatBlue.BackColor = System.Drawing.Color.Gold
        Me.txtGreatBlue.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtGreatBlue.Location = New System.Drawing.Point(12, 473)
        Me.txtGreatBlue.Name = "txtGreatBlue"
        Me.txtGreatBlue.ReadOnly = True
        Me.txtGreatBlue.Size = New System.Drawing.Size(160, 29)
        Me.txtGreatBlue.TabIndex = 622
        Me.txtGreatBlue.Text = "Great Blue"
        Me.txtGreatBlue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picHeron1
        '
        Me.picHeron1.Image = CType(resources.GetObject("picHeron1.Image"), System.Drawing.Image)
        Me.picHeron1.Location = New System.Drawing.Point(12, 307)
        Me.picHeron1.Name = "picHeron1"
        Me.picHeron1.Size = New System.Drawing.Size(160, 160)
        Me.picHeron1.TabIndex = 623
        Me.picHeron1.TabStop = False
        '
        'txtGreatWhiteHeron
        '
        Me.txtGreatWhiteHeron.BackColor = System.Drawing.Color.Gold
        Me.txtGreatWhiteHeron.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtGreatWhiteHeron.Location = New System.Drawing.Point(208, 473)
        Me.txtGreatWhiteHeron.Name = "txtGreatWhiteHeron"
        Me.txtGreatWhiteHeron.ReadOnly = True
        Me.txtGreatWhiteHeron.Size = New System.Drawing.Size(160, 29)
        Me.txtGreatWhiteHeron.TabIndex = 624
        Me.txtGreatWhiteHeron.Text = "Great White"
        Me.txtGreatWhiteHeron.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picWhiteHeron
        '
        Me.picWhiteHeron.Image = CType(resources.GetObject("picWhiteHeron.Image"), System.Drawing.Image)
        Me.picWhiteHeron.Location = New System.Drawing.Point(208, 307)
        Me.picWhiteHeron.Name = "picWhiteHeron"
        Me.picWhiteHeron.Size = New System.Drawing.Size(160, 160)
        Me.picWhiteHeron.TabIndex = 625
        Me.picWhiteHeron.TabStop = False
        '
        'txtGreyHeron
        '
        Me.txtGreyHeron.BackColor = System.Drawing.Color.Gold
        Me.txtGreyHeron.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtGreyHeron.Location = New System.Drawing.Point(408, 473)
        Me.txtGreyHeron.Name = "txtGreyHeron"
        Me.txtGreyHeron.ReadOnly = True
        Me.txtGreyHeron.Size = New System.Drawing.Size(160, 29)
        Me.txtGreyHeron.TabIndex = 626
        Me.txtGreyHeron.Text = "Great Grey"
        Me.txtGreyHeron.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picGreyHeron
        '
        Me.picGreyHeron.Image = CType(resources.GetObject("picGreyHeron.Image"), System.Drawing.Image)
        Me.picGreyHeron.Location = New System.Drawing.Point(408, 307)
        Me.picGreyHeron.Name = "picGreyHeron"
        Me.picGreyHeron.Size = New System.Drawing.Size(160, 160)
        Me.picGreyHeron.TabIndex = 627
        Me.picGreyHeron.TabStop = False
        '
        'txtCocoi
        '
        Me.txtCocoi.BackColor = System.Drawing.Color.Gold
        Me.txtCocoi.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtCocoi.Location = New System.Drawing.Point(612, 473)
        Me.txtCocoi.Name = "txtCocoi"
        Me.txtCocoi.ReadOnly = True
        Me.txtCocoi.Size = New System.Drawing.Size(160, 29)
        Me.txtCocoi.TabIndex = 628
        Me.txtCocoi.Text = "Cocoi"
        Me.txtCocoi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picCocoi
        '
        Me.picCocoi.Image = CType(resources.GetObject("picCocoi.Image"), System.Drawing.Image)
        Me.picCocoi.Location = New System.Drawing.Point(612, 307)
        Me.picCocoi.Name = "picCocoi"
        Me.picCocoi.Size = New System.Drawing.Size(160, 160)
        Me.picCocoi.TabIndex = 629
        Me.picCocoi.TabStop = False
        '
        'txtText8
        '
        Me.txtText8.BackColor = System.Drawing.Color.Gray
        Me.txtText8.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtText8.Location = New System.Drawing.Point(12, 272)
        Me.txtText8.MaxLength = 100
        Me.txtText8.Name = "txtText8"
        Me.txtText8.ReadOnly = True
        Me.txtText8.Size = New System.Drawing.Size(760, 29)
        Me.txtText8.TabIndex = 630
        Me.txtText8.Text = "colonies, and prefer frogs and fish, but will eat anything they can swallow."
        '
        'txtText2
        '
        Me.txtText2.BackColor = System.Drawing.Color.Gray
        Me.txtText2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtText2.Location = New System.Drawing.Point(98, 47)
        Me.txtText2.MaxLength = 100
        Me.txtText2.Name = "txtText2"
        Me.txtText2.ReadOnly = True
        Me.txtText2.Size = New System.Drawing.Size(674, 29)
        Me.txtText2.TabIndex = 631
        Me.txtText2.Text = "southern Canada and the United States. Many over-winter in Central America as far" &
    " south"
        '
        'txtText1
        '
        Me.txtText1.BackColor = System.Drawing.Color.Gray
        Me.txtText1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtText1.Location = New System.Drawing.Point(98, 12)
        Me.txtText1.MaxLength = 100
        Me.txtText1.Name = "txtText1"
        Me.txtText1.ReadOnly = True
        Me.txtText1.Size = New System.Drawing.Size(674, 29)
        Me.txtText1.TabIndex = 632
        Me.txtText1.Text = "The Great Blue Heron (Ardea herodias) is a large wading bird commonly found in "
        '
        'txtText7
        '
        Me.txtText7.BackColor = System.Drawing.Color.Gray
        Me.txtText7.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtText7.Location = New System.Drawing.Point(12, 237)
        Me.txtText7.MaxLength = 100
        Me.txtText7.Name = "txtText7"
        Me.txtText7.ReadOnly = True
        Me.txtText7.Size = New System.Drawing.Size(760, 29)
        Me.txtText7.TabIndex = 633
        Me.txtText7.Text = "million years old, with most modern herons being about 7 million years old. Heron" &
    "s usually nest in"
        '
        'txtText6
        '
        Me.txtText6.BackColor = System.Drawing.Color.Gray
        Me.txtText6.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtText6.Location = New System.Drawing.Point(12, 202)
        Me.txtText6.MaxLength = 100
        Me.txtText6.Name = "txtText6"
        Me.txtText6.ReadOnly = True
        Me.txtText6.Size = New System.Drawing.Size(760, 29)
        Me.txtText6.TabIndex = 634
        Me.txtText6.Text = "(Georgia, South Carolina) that are all believed to be subspecies. The oldest hero" &
    "n fossils are about 60 "
        '
        'txtText5
        '
        Me.txtText5.BackColor = System.Drawing.Color.Gray
        Me.txtText5.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtText5.Location = New System.Drawing.Point(12, 167)
        Me.txtText5.MaxLength = 100
        Me.txtText5.Name = "txtText5"
        Me.txtText5.ReadOnly = True
        Me.txtText5.Size = New System.Drawing.Size(760, 29)
        Me.txtText5.TabIndex = 635
        Me.txtText5.Text = "three other birds, fannini (Washington and British Columbia), cognata (Galapagos)" &
    " and wardi  "
        '
        'txtText4
        '
        Me.txtText4.BackColor = System.Drawing.Color.Gray
        Me.txtText4.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtText4.Location = New System.Drawing.Point(12, 130)
        Me.txtText4.MaxLength = 100
        Me.txtText4.Name = "txtText4"
        Me.txtText4.ReadOnly = True
        Me.txtText4.Size = New System.Drawing.Size(760, 29)
        Me.txtText4.TabIndex = 636
        Me.txtText4.Text = "Cuba), the Great Grey (Europe) and the Cocoi (South America) are all one super-sp" &
    "ecies. There are  "
        '
        'txtText3
        '
        Me.txtText3.BackColor = System.Drawing.Color.Gray
        Me.txtText3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtText3.Location = New System.Drawing.Point(98, 95)
        Me.txtText3.MaxLength = 100
        Me.txtText3.Name = "txtText3"
        Me.txtText3.ReadOnly = True
        Me.txtText3.Size = New System.Drawing.Size(674, 29)
        Me.txtText3.TabIndex = 637
        Me.txtText3.Text = "as Panama. Some biologists assert the Great Blue, the Great White (southern Flori" &
    "da and "
        '
        'frmIMSH011
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.txtText3)
        Me.Controls.Add(Me.txtText4)
        Me.Controls.Add(Me.txtText5)
        Me.Controls.Add(Me.txtText6)
        Me.Controls.Add(Me.txtText7)
        Me.Controls.Add(Me.txtText1)
        Me.Controls.Add(Me.txtText2)
        Me.Controls.Add(Me.txtText8)
        Me.Controls.Add(Me.txtCocoi)
        Me.Controls.Add(Me.picCocoi)
        Me.Controls.Add(Me.txtGreyHeron)
        Me.Controls.Add(Me.picGreyHeron)
        Me.Controls.Add(Me.txtGreatWhiteHeron)
        Me.Controls.Add(Me.picWhiteHeron)
        Me.Controls.Add(Me.txtGreatBlue)
        Me.Controls.Add(Me.picHeron1)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH011"
        Me.Text = "HERON - About the Application"
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHeron1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWhiteHeron, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGreyHeron, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCocoi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents txtGreatBlue As System.Windows.Forms.TextBox
    Friend WithEvents picHeron1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtGreatWhiteHeron As System.Windows.Forms.TextBox
    Friend WithEvents picWhiteHeron As System.Windows.Forms.PictureBox
    Friend WithEvents txtGreyHeron As System.Windows.Forms.TextBox
    Friend WithEvents picGreyHeron As System.Windows.Forms.PictureBox
    Friend WithEvents txtCocoi As System.Windows.Forms.TextBox
    Friend WithEvents picCocoi As System.Windows.Forms.PictureBox
    Friend WithEvents txtText8 As System.Windows.Forms.TextBox
    Friend WithEvents txtText2 As System.Windows.Forms.TextBox
    Friend WithEvents txtText1 As System.Windows.Forms.TextBox
    Friend WithEvents txtText7 As System.Windows.Forms.TextBox
    Friend WithEvents txtText6 As System.Windows.Forms.TextBox
    Friend WithEvents txtText5 As System.Windows.Forms.TextBox
    Friend WithEvents txtText4 As System.Windows.Forms.TextBox
    Friend WithEvents txtText3 As System.Windows.Forms.TextBox
#End Region
End Class
