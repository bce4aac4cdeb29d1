<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH047
#Region "Windows Form Designer generated code "
    Public Sub New()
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
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Public WithEvents picProcess As System.Windows.Forms.PictureBox
    Public WithEvents txtProcess As System.Windows.Forms.TextBox
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Public WithEvents lblDiaryYear As System.Windows.Forms.Label
    Public WithEvents lblDiaryMonth As System.Windows.Forms.Label
    Friend WithEvents lstMonths As System.Windows.Forms.ListBox
    Friend WithEvents lstYears As System.Windows.Forms.ListBox
    Public WithEvents txtMonth As System.Windows.Forms.TextBox
    Public WithEvents txtYear As System.Windows.Forms.TextBox
    Public WithEvents lblMissingDays As System.Windows.Forms.Label
    Friend WithEvents lstMissing As System.Windows.Forms.ListBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH047))
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.picProcess = New System.Windows.Forms.PictureBox()
        Me.txtProcess = New System.Windows.Forms.TextBox()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.lblDiaryYear = New System.Windows.Forms.Label()
        Me.lblDiaryMonth = New System.Windows.Forms.Label()
        Me.lstMonths = New System.Windows.Forms.ListBox()
        Me.lstYears = New System.Windows.Forms.ListBox()
        Me.txtMonth = New System.Windows.Forms.TextBox()
        Me.txtYear = New System.Windows.Forms.TextBox()
        Me.lblMissingDays = New System.Windows.Forms.Label()
        Me.lstMissing = New System.Windows.Forms.ListBox()
        CType(Me.picProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.txtMessage.Size = New System.Drawing.Size(755, 29)
        Me.txtMessage.TabIndex = 620
        '
        'picProcess
        '
        Me.picProcess.BackColor = System.Drawing.SystemColors.Control
        Me.picProcess.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picProcess.Cursor = System.Windows.Forms.Cursors.Default
        Me.picProcess.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picProcess.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picProcess.Image = CType(resources.GetObject("picProcess.Image"), System.Drawing.Image)
        Me.picProcess.Location = New System.Drawing.Point(691, 12)
        Me.picProcess.Name = "picProcess"
        Me.picProcess.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picProcess.Size = New System.Drawing.Size(81, 81)
        Me.picProcess.TabIndex = 619
        Me.picProcess.TabStop = False
        '
        'txtProcess
        '
        Me.txtProcess.AcceptsReturn = True
        Me.txtProcess.BackColor = System.Drawing.Color.Gold
        Me.txtProcess.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtProcess.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtProcess.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtProcess.Location = New System.Drawing.Point(691, 95)
        Me.txtProcess.MaxLength = 0
        Me.txtProcess.Name = "txtProcess"
        Me.txtProcess.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtProcess.Size = New System.Drawing.Size(81, 29)
        Me.txtProcess.TabIndex = 3
        Me.txtProcess.Text = "Process"
        Me.txtProcess.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(12, 95)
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
        Me.picMenu.TabIndex = 618
        Me.picMenu.TabStop = False
        '
        'lblDiaryYear
        '
        Me.lblDiaryYear.BackColor = System.Drawing.Color.White
        Me.lblDiaryYear.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiaryYear.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDiaryYear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiaryYear.Location = New System.Drawing.Point(103, 11)
        Me.lblDiaryYear.Name = "lblDiaryYear"
        Me.lblDiaryYear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiaryYear.Size = New System.Drawing.Size(118, 33)
        Me.lblDiaryYear.TabIndex = 632
        Me.lblDiaryYear.Text = "Diary Year:"
        Me.lblDiaryYear.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDiaryMonth
        '
        Me.lblDiaryMonth.BackColor = System.Drawing.Color.White
        Me.lblDiaryMonth.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiaryMonth.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDiaryMonth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiaryMonth.Location = New System.Drawing.Point(354, 11)
        Me.lblDiaryMonth.Name = "lblDiaryMonth"
        Me.lblDiaryMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiaryMonth.Size = New System.Drawing.Size(142, 33)
        Me.lblDiaryMonth.TabIndex = 631
        Me.lblDiaryMonth.Text = "Diary Month:"
        Me.lblDiaryMonth.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lstMonths
        '
        Me.lstMonths.BackColor = System.Drawing.Color.Gold
        Me.lstMonths.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstMonths.FormattingEnabled = True
        Me.lstMonths.ItemHeight = 22
        Me.lstMonths.Location = New System.Drawing.Point(502, 53)
        Me.lstMonths.Name = "lstMonths"
        Me.lstMonths.Size = New System.Drawing.Size(170, 334)
        Me.lstMonths.TabIndex = 2
        '
        'lstYears
        '
        Me.lstYears.BackColor = System.Drawing.Color.Gold
        Me.lstYears.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstYears.FormattingEnabled = True
        Me.lstYears.ItemHeight = 22
        Me.lstYears.Location = New System.Drawing.Point(230, 53)
        Me.lstYears.Name = "lstYears"
        Me.lstYears.Size = New System.Drawing.Size(114, 114)
        Me.lstYears.TabIndex = 1
        '
        'txtMonth
        '
        Me.txtMonth.AcceptsReturn = True
        Me.txtMonth.BackColor = System.Drawing.Color.Gray
        Me.txtMonth.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMonth.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtMonth.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMonth.Location = New System.Drawing.Point(502, 11)
        Me.txtMonth.MaxLength = 0
        Me.txtMonth.Name = "txtMonth"
        Me.txtMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMonth.Size = New System.Drawing.Size(170, 29)
        Me.txtMonth.TabIndex = 635
        Me.txtMonth.Text = " "
        '
        'txtYear
        '
        Me.txtYear.AcceptsReturn = True
        Me.txtYear.BackColor = System.Drawing.Color.Gray
        Me.txtYear.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtYear.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtYear.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtYear.Location = New System.Drawing.Point(230, 11)
        Me.txtYear.MaxLength = 0
        Me.txtYear.Name = "txtYear"
        Me.txtYear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtYear.Size = New System.Drawing.Size(114, 29)
        Me.txtYear.TabIndex = 636
        Me.txtYear.Text = " "
        '
        'lblMissingDays
        '
        Me.lblMissingDays.BackColor = System.Drawing.Color.White
        Me.lblMissingDays.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMissingDays.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblMissingDays.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMissingDays.Location = New System.Drawing.Point(79, 205)
        Me.lblMissingDays.Name = "lblMissingDays"
        Me.lblMissingDays.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMissingDays.Size = New System.Drawing.Size(142, 33)
        Me.lblMissingDays.TabIndex = 637
        Me.lblMissingDays.Text = "Missing Days:"
        Me.lblMissingDays.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lstMissing
        '
        Me.lstMissing.BackColor = System.Drawing.Color.Gold
        Me.lstMissing.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.lstMissing.FormattingEnabled = True
        Me.lstMissing.ItemHeight = 22
        Me.lstMissing.Location = New System.Drawing.Point(230, 205)
        Me.lstMissing.Name = "lstMissing"
        Me.lstMissing.Size = New System.Drawing.Size(236, 290)
        Me.lstMissing.TabIndex = 4
        '
        'frmIMSH047
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.lstMissing)
        Me.Controls.Add(Me.lblMissingDays)
        Me.Controls.Add(Me.txtYear)
        Me.Controls.Add(Me.txtMonth)
        Me.Controls.Add(Me.lstYears)
        Me.Controls.Add(Me.lstMonths)
        Me.Controls.Add(Me.lblDiaryYear)
        Me.Controls.Add(Me.lblDiaryMonth)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.picProcess)
        Me.Controls.Add(Me.txtProcess)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH047"
        Me.Text = "HERON - Missing Dates"
        CType(Me.picProcess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
