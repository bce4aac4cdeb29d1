<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmIMSH019
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()>
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents txtHours As System.Windows.Forms.TextBox
    Public WithEvents lblLifeRemaining As System.Windows.Forms.Label
    Public WithEvents txtLifeRemaining As System.Windows.Forms.TextBox
    Public WithEvents txtLifePercent As System.Windows.Forms.TextBox
    Public WithEvents txtFullLifetime As System.Windows.Forms.TextBox
    Public WithEvents txtPowerLineStatus As System.Windows.Forms.TextBox
    Public WithEvents txtChargeStatus As System.Windows.Forms.TextBox
    Public WithEvents lblFullLifetime As System.Windows.Forms.Label
    Public WithEvents lblLifePercent As System.Windows.Forms.Label
    Public WithEvents lblChargeStatus As System.Windows.Forms.Label
    Public WithEvents lblPowerLineStatus As System.Windows.Forms.Label
    Public WithEvents lblSysInfo As System.Windows.Forms.Label
    Public WithEvents lblWMI As System.Windows.Forms.Label
    Public WithEvents txtBatteries As System.Windows.Forms.TextBox
    Public WithEvents lblBatteries As System.Windows.Forms.Label
    Public WithEvents txtEstimatedCharge As System.Windows.Forms.TextBox
    Public WithEvents lblEstimatedCharge As System.Windows.Forms.Label
    Public WithEvents txtDesignCapacity As System.Windows.Forms.TextBox
    Public WithEvents lblDesignCapacity As System.Windows.Forms.Label
    Public WithEvents txtDesignVoltage As System.Windows.Forms.TextBox
    Public WithEvents txtChemistry As System.Windows.Forms.TextBox
    Public WithEvents lblDesignVoltage As System.Windows.Forms.Label
    Public WithEvents lblChemistry As System.Windows.Forms.Label
    Public WithEvents txtACStatus As System.Windows.Forms.TextBox
    Public WithEvents lblACStatus As System.Windows.Forms.Label
    Public WithEvents txtFullChargeCapacity As System.Windows.Forms.TextBox
    Public WithEvents lblFullChargeCapacity As System.Windows.Forms.Label
    Public WithEvents txtMaxRechargeTime As System.Windows.Forms.TextBox
    Public WithEvents lblMaxRechargeTime As System.Windows.Forms.Label
    Public WithEvents txtTimeToFullCharge As System.Windows.Forms.TextBox
    Public WithEvents lblTimeToFullCharge As System.Windows.Forms.Label
    Public WithEvents txtEstimatedRun As System.Windows.Forms.TextBox
    Public WithEvents lblEstimatedRun As System.Windows.Forms.Label
    Public WithEvents txtBatteryStatus As System.Windows.Forms.TextBox
    Public WithEvents lblBatteryStatus As System.Windows.Forms.Label
    Public WithEvents txtExpectedLife As System.Windows.Forms.TextBox
    Public WithEvents lblExpectedLife As System.Windows.Forms.Label
    Friend WithEvents txtMenu As System.Windows.Forms.TextBox
    Friend WithEvents picMenu As System.Windows.Forms.PictureBox
    Friend WithEvents txtPrior As System.Windows.Forms.TextBox
    Friend WithEvents picPrior As System.Windows.Forms.PictureBox
	Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH019))
        Me.txtHours = New System.Windows.Forms.TextBox()
        Me.lblLifeRemaining = New System.Windows.Forms.Label()
        Me.txtLifeRemaining = New System.Windows.Forms.TextBox()
        Me.txtLifePercent = New System.Windows.Forms.TextBox()
        Me.txtFullLifetime = New System.Windows.Forms.TextBox()
        Me.txtPowerLineStatus = New System.Windows.Forms.TextBox()
        Me.txtChargeStatus = New System.Windows.Forms.TextBox()
        Me.lblFullLifetime = New System.Windows.Forms.Label()
        Me.lblLifePercent = New System.Windows.Forms.Label()
        Me.lblChargeStatus = New System.Windows.Forms.Label()
        Me.lblPowerLineStatus = New System.Windows.Forms.Label()
        Me.lblSysInfo = New System.Windows.Forms.Label()
        Me.lblWMI = New System.Windows.Forms.Label()
        Me.txtBatteries = New System.Windows.Forms.TextBox()
        Me.lblBatteries = New System.Windows.Forms.Label()
        Me.txtEstimatedCharge = New System.Windows.Forms.TextBox()
        Me.lblEstimatedCharge = New System.Windows.Forms.Label()
        Me.txtDesignCapacity = New System.Windows.Forms.TextBox()
        Me.lblDesignCapacity = New System.Windows.Forms.Label()
        Me.txtDesignVoltage = New System.Windows.Forms.TextBox()
        Me.txtChemistry = New System.Windows.Forms.TextBox()
        Me.lblDesignVoltage = New System.Windows.Forms.Label()
        Me.lblChemistry = New System.Windows.Forms.Label()
        Me.txtACStatus = New System.Windows.Forms.TextBox()
        Me.lblACStatus = New System.Windows.Forms.Label()
        Me.txtFullChargeCapacity = New System.Windows.Forms.TextBox()
        Me.lblFullChargeCapacity = New System.Windows.Forms.Label()
        Me.txtMaxRechargeTime = New System.Windows.Forms.TextBox()
        Me.lblMaxRechargeTime = New System.Windows.Forms.Label()
        Me.txtTimeToFullCharge = New System.Windows.Forms.TextBox()
        Me.lblTimeToFullCharge = New System.Windows.Forms.Label()
        Me.txtEstimatedRun = New System.Windows.Forms.TextBox()
        Me.lblEstimatedRun = New System.Windows.Forms.Label()
        Me.txtBatteryStatus = New System.Windows.Forms.TextBox()
        Me.lblBatteryStatus = New System.Windows.Forms.Label()
        Me.txtExpectedLife = New System.Windows.Forms.TextBox()
        Me.lblExpectedLife = New System.Windows.Forms.Label()
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.txtPrior = New System.Windows.Forms.TextBox()
        Me.picPrior = New System.Windows.Forms.PictureBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtHours
        '
        Me.txtHours.AcceptsReturn = True
        Me.txtHours.BackColor = System.Drawing.SystemColors.Window
        Me.txtHours.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHours.Enabled = False
        Me.txtHours.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHours.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHours.Location = New System.Drawing.Point(505, 450)
        Me.txtHours.MaxLength = 0
        Me.txtHours.Name = "txtHours"
        Me.txtHours.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHours.Size = New System.Drawing.Size(274, 29)
        Me.txtHours.TabIndex = 671
        Me.txtHours.TabStop = False
        Me.txtHours.Text = " "
        '
        'lblLifeRemaining
        '
        Me.lblLifeRemaining.BackColor = System.Drawing.SystemColors.Control
        Me.lblLifeRemaining.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLifeRemaining.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLifeRemaining.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLifeRemaining.Location = New System.Drawing.Point(505, 371)
        Me.lblLifeRemaining.Name = "lblLifeRemaining"
        Me.lblLifeRemaining.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLifeRemaining.Size = New System.Drawing.Size(173, 29)
        Me.lblLifeRemaining.TabIndex = 670
        Me.lblLifeRemaining.Text = "Life Remaining:"
        Me.lblLifeRemaining.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLifeRemaining
        '
        Me.txtLifeRemaining.AcceptsReturn = True
        Me.txtLifeRemaining.BackColor = System.Drawing.SystemColors.Window
        Me.txtLifeRemaining.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLifeRemaining.Enabled = False
        Me.txtLifeRemaining.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLifeRemaining.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLifeRemaining.Location = New System.Drawing.Point(505, 410)
        Me.txtLifeRemaining.MaxLength = 0
        Me.txtLifeRemaining.Name = "txtLifeRemaining"
        Me.txtLifeRemaining.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLifeRemaining.Size = New System.Drawing.Size(274, 29)
        Me.txtLifeRemaining.TabIndex = 669
        Me.txtLifeRemaining.TabStop = False
        Me.txtLifeRemaining.Text = " "
        '
        'txtLifePercent
        '
        Me.txtLifePercent.AcceptsReturn = True
        Me.txtLifePercent.BackColor = System.Drawing.SystemColors.Window
        Me.txtLifePercent.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLifePercent.Enabled = False
        Me.txtLifePercent.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLifePercent.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLifePercent.Location = New System.Drawing.Point(505, 332)
        Me.txtLifePercent.MaxLength = 0
        Me.txtLifePercent.Name = "txtLifePercent"
        Me.txtLifePercent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLifePercent.Size = New System.Drawing.Size(274, 29)
        Me.txtLifePercent.TabIndex = 668
        Me.txtLifePercent.TabStop = False
        Me.txtLifePercent.Text = " "
        '
        'txtFullLifetime
        '
        Me.txtFullLifetime.AcceptsReturn = True
        Me.txtFullLifetime.BackColor = System.Drawing.SystemColors.Window
        Me.txtFullLifetime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFullLifetime.Enabled = False
        Me.txtFullLifetime.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFullLifetime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFullLifetime.Location = New System.Drawing.Point(505, 255)
        Me.txtFullLifetime.MaxLength = 0
        Me.txtFullLifetime.Name = "txtFullLifetime"
        Me.txtFullLifetime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFullLifetime.Size = New System.Drawing.Size(274, 29)
        Me.txtFullLifetime.TabIndex = 667
        Me.txtFullLifetime.TabStop = False
        Me.txtFullLifetime.Text = " "
        '
        'txtPowerLineStatus
        '
        Me.txtPowerLineStatus.AcceptsReturn = True
        Me.txtPowerLineStatus.BackColor = System.Drawing.SystemColors.Window
        Me.txtPowerLineStatus.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPowerLineStatus.Enabled = False
        Me.txtPowerLineStatus.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPowerLineStatus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPowerLineStatus.Location = New System.Drawing.Point(505, 180)
        Me.txtPowerLineStatus.MaxLength = 0
        Me.txtPowerLineStatus.Name = "txtPowerLineStatus"
        Me.txtPowerLineStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPowerLineStatus.Size = New System.Drawing.Size(274, 29)
        Me.txtPowerLineStatus.TabIndex = 666
        Me.txtPowerLineStatus.TabStop = False
        Me.txtPowerLineStatus.Text = " "
        '
        'txtChargeStatus
        '
        Me.txtChargeStatus.AcceptsReturn = True
        Me.txtChargeStatus.BackColor = System.Drawing.SystemColors.Window
        Me.txtChargeStatus.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChargeStatus.Enabled = False
        Me.txtChargeStatus.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChargeStatus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtChargeStatus.Location = New System.Drawing.Point(505, 92)
        Me.txtChargeStatus.MaxLength = 0
        Me.txtChargeStatus.Name = "txtChargeStatus"
        Me.txtChargeStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtChargeStatus.Size = New System.Drawing.Size(274, 29)
        Me.txtChargeStatus.TabIndex = 665
        Me.txtChargeStatus.TabStop = False
        Me.txtChargeStatus.Text = " "
        '
        'lblFullLifetime
        '
        Me.lblFullLifetime.BackColor = System.Drawing.SystemColors.Control
        Me.lblFullLifetime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFullLifetime.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFullLifetime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFullLifetime.Location = New System.Drawing.Point(505, 216)
        Me.lblFullLifetime.Name = "lblFullLifetime"
        Me.lblFullLifetime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFullLifetime.Size = New System.Drawing.Size(173, 30)
        Me.lblFullLifetime.TabIndex = 664
        Me.lblFullLifetime.Text = "Full Lifetime:"
        Me.lblFullLifetime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLifePercent
        '
        Me.lblLifePercent.BackColor = System.Drawing.SystemColors.Control
        Me.lblLifePercent.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLifePercent.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLifePercent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLifePercent.Location = New System.Drawing.Point(505, 291)
        Me.lblLifePercent.Name = "lblLifePercent"
        Me.lblLifePercent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLifePercent.Size = New System.Drawing.Size(173, 29)
        Me.lblLifePercent.TabIndex = 663
        Me.lblLifePercent.Text = "Life Percent:"
        Me.lblLifePercent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblChargeStatus
        '
        Me.lblChargeStatus.BackColor = System.Drawing.SystemColors.Control
        Me.lblChargeStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblChargeStatus.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChargeStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblChargeStatus.Location = New System.Drawing.Point(505, 56)
        Me.lblChargeStatus.Name = "lblChargeStatus"
        Me.lblChargeStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblChargeStatus.Size = New System.Drawing.Size(173, 29)
        Me.lblChargeStatus.TabIndex = 662
        Me.lblChargeStatus.Text = "Charge Status:"
        Me.lblChargeStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPowerLineStatus
        '
        Me.lblPowerLineStatus.BackColor = System.Drawing.SystemColors.Control
        Me.lblPowerLineStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPowerLineStatus.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPowerLineStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPowerLineStatus.Location = New System.Drawing.Point(505, 140)
        Me.lblPowerLineStatus.Name = "lblPowerLineStatus"
        Me.lblPowerLineStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPowerLineStatus.Size = New System.Drawing.Size(173, 29)
        Me.lblPowerLineStatus.TabIndex = 661
        Me.lblPowerLineStatus.Text = "Power Line Status:"
        Me.lblPowerLineStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSysInfo
        '
        Me.lblSysInfo.BackColor = System.Drawing.SystemColors.Control
        Me.lblSysInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSysInfo.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSysInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSysInfo.Location = New System.Drawing.Point(505, 9)
        Me.lblSysInfo.Name = "lblSysInfo"
        Me.lblSysInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSysInfo.Size = New System.Drawing.Size(274, 33)
        Me.lblSysInfo.TabIndex = 660
        Me.lblSysInfo.Text = "System Info Power Status "
        Me.lblSysInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWMI
        '
        Me.lblWMI.BackColor = System.Drawing.SystemColors.Control
        Me.lblWMI.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWMI.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWMI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWMI.Location = New System.Drawing.Point(88, 9)
        Me.lblWMI.Name = "lblWMI"
        Me.lblWMI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWMI.Size = New System.Drawing.Size(411, 33)
        Me.lblWMI.TabIndex = 659
        Me.lblWMI.Text = "Windows Management Instrumentation "
        Me.lblWMI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBatteries
        '
        Me.txtBatteries.AcceptsReturn = True
        Me.txtBatteries.BackColor = System.Drawing.SystemColors.Window
        Me.txtBatteries.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBatteries.Enabled = False
        Me.txtBatteries.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBatteries.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBatteries.Location = New System.Drawing.Point(263, 140)
        Me.txtBatteries.MaxLength = 0
        Me.txtBatteries.Name = "txtBatteries"
        Me.txtBatteries.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBatteries.Size = New System.Drawing.Size(76, 29)
        Me.txtBatteries.TabIndex = 657
        Me.txtBatteries.Text = " "
        '
        'lblBatteries
        '
        Me.lblBatteries.BackColor = System.Drawing.SystemColors.Control
        Me.lblBatteries.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBatteries.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatteries.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBatteries.Location = New System.Drawing.Point(88, 140)
        Me.lblBatteries.Name = "lblBatteries"
        Me.lblBatteries.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBatteries.Size = New System.Drawing.Size(173, 29)
        Me.lblBatteries.TabIndex = 658
        Me.lblBatteries.Text = "Batteries:"
        Me.lblBatteries.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEstimatedCharge
        '
        Me.txtEstimatedCharge.AcceptsReturn = True
        Me.txtEstimatedCharge.BackColor = System.Drawing.SystemColors.Window
        Me.txtEstimatedCharge.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEstimatedCharge.Enabled = False
        Me.txtEstimatedCharge.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEstimatedCharge.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEstimatedCharge.Location = New System.Drawing.Point(263, 489)
        Me.txtEstimatedCharge.MaxLength = 0
        Me.txtEstimatedCharge.Name = "txtEstimatedCharge"
        Me.txtEstimatedCharge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEstimatedCharge.Size = New System.Drawing.Size(76, 29)
        Me.txtEstimatedCharge.TabIndex = 655
        Me.txtEstimatedCharge.Text = " "
        '
        'lblEstimatedCharge
        '
        Me.lblEstimatedCharge.BackColor = System.Drawing.SystemColors.Control
        Me.lblEstimatedCharge.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEstimatedCharge.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstimatedCharge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEstimatedCharge.Location = New System.Drawing.Point(88, 489)
        Me.lblEstimatedCharge.Name = "lblEstimatedCharge"
        Me.lblEstimatedCharge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEstimatedCharge.Size = New System.Drawing.Size(173, 29)
        Me.lblEstimatedCharge.TabIndex = 656
        Me.lblEstimatedCharge.Text = "Estimated Charge:"
        Me.lblEstimatedCharge.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDesignCapacity
        '
        Me.txtDesignCapacity.AcceptsReturn = True
        Me.txtDesignCapacity.BackColor = System.Drawing.SystemColors.Window
        Me.txtDesignCapacity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDesignCapacity.Enabled = False
        Me.txtDesignCapacity.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesignCapacity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDesignCapacity.Location = New System.Drawing.Point(263, 450)
        Me.txtDesignCapacity.MaxLength = 0
        Me.txtDesignCapacity.Name = "txtDesignCapacity"
        Me.txtDesignCapacity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDesignCapacity.Size = New System.Drawing.Size(181, 29)
        Me.txtDesignCapacity.TabIndex = 653
        Me.txtDesignCapacity.TabStop = False
        Me.txtDesignCapacity.Text = " "
        '
        'lblDesignCapacity
        '
        Me.lblDesignCapacity.BackColor = System.Drawing.SystemColors.Control
        Me.lblDesignCapacity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDesignCapacity.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesignCapacity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDesignCapacity.Location = New System.Drawing.Point(88, 450)
        Me.lblDesignCapacity.Name = "lblDesignCapacity"
        Me.lblDesignCapacity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDesignCapacity.Size = New System.Drawing.Size(173, 29)
        Me.lblDesignCapacity.TabIndex = 654
        Me.lblDesignCapacity.Text = "Design Capacity:"
        Me.lblDesignCapacity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDesignVoltage
        '
        Me.txtDesignVoltage.AcceptsReturn = True
        Me.txtDesignVoltage.BackColor = System.Drawing.SystemColors.Window
        Me.txtDesignVoltage.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDesignVoltage.Enabled = False
        Me.txtDesignVoltage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesignVoltage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDesignVoltage.Location = New System.Drawing.Point(263, 217)
        Me.txtDesignVoltage.MaxLength = 0
        Me.txtDesignVoltage.Name = "txtDesignVoltage"
        Me.txtDesignVoltage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDesignVoltage.Size = New System.Drawing.Size(181, 29)
        Me.txtDesignVoltage.TabIndex = 651
        Me.txtDesignVoltage.TabStop = False
        Me.txtDesignVoltage.Text = " "
        '
        'txtChemistry
        '
        Me.txtChemistry.AcceptsReturn = True
        Me.txtChemistry.BackColor = System.Drawing.SystemColors.Window
        Me.txtChemistry.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChemistry.Enabled = False
        Me.txtChemistry.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChemistry.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtChemistry.Location = New System.Drawing.Point(263, 180)
        Me.txtChemistry.MaxLength = 0
        Me.txtChemistry.Name = "txtChemistry"
        Me.txtChemistry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtChemistry.Size = New System.Drawing.Size(236, 29)
        Me.txtChemistry.TabIndex = 649
        Me.txtChemistry.TabStop = False
        Me.txtChemistry.Text = " "
        '
        'lblDesignVoltage
        '
        Me.lblDesignVoltage.BackColor = System.Drawing.SystemColors.Control
        Me.lblDesignVoltage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDesignVoltage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesignVoltage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDesignVoltage.Location = New System.Drawing.Point(88, 217)
        Me.lblDesignVoltage.Name = "lblDesignVoltage"
        Me.lblDesignVoltage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDesignVoltage.Size = New System.Drawing.Size(173, 29)
        Me.lblDesignVoltage.TabIndex = 652
        Me.lblDesignVoltage.Text = "Design Voltage:"
        Me.lblDesignVoltage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblChemistry
        '
        Me.lblChemistry.BackColor = System.Drawing.SystemColors.Control
        Me.lblChemistry.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblChemistry.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChemistry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblChemistry.Location = New System.Drawing.Point(88, 180)
        Me.lblChemistry.Name = "lblChemistry"
        Me.lblChemistry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblChemistry.Size = New System.Drawing.Size(173, 29)
        Me.lblChemistry.TabIndex = 650
        Me.lblChemistry.Text = "Chemistry:"
        Me.lblChemistry.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtACStatus
        '
        Me.txtACStatus.AcceptsReturn = True
        Me.txtACStatus.BackColor = System.Drawing.SystemColors.Window
        Me.txtACStatus.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtACStatus.Enabled = False
        Me.txtACStatus.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtACStatus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtACStatus.Location = New System.Drawing.Point(263, 56)
        Me.txtACStatus.MaxLength = 0
        Me.txtACStatus.Name = "txtACStatus"
        Me.txtACStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtACStatus.Size = New System.Drawing.Size(236, 29)
        Me.txtACStatus.TabIndex = 647
        Me.txtACStatus.Text = " "
        '
        'lblACStatus
        '
        Me.lblACStatus.BackColor = System.Drawing.SystemColors.Control
        Me.lblACStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblACStatus.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblACStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblACStatus.Location = New System.Drawing.Point(88, 56)
        Me.lblACStatus.Name = "lblACStatus"
        Me.lblACStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblACStatus.Size = New System.Drawing.Size(173, 29)
        Me.lblACStatus.TabIndex = 648
        Me.lblACStatus.Text = "AC Status:"
        Me.lblACStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFullChargeCapacity
        '
        Me.txtFullChargeCapacity.AcceptsReturn = True
        Me.txtFullChargeCapacity.BackColor = System.Drawing.SystemColors.Window
        Me.txtFullChargeCapacity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFullChargeCapacity.Enabled = False
        Me.txtFullChargeCapacity.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFullChargeCapacity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFullChargeCapacity.Location = New System.Drawing.Point(263, 332)
        Me.txtFullChargeCapacity.MaxLength = 0
        Me.txtFullChargeCapacity.Name = "txtFullChargeCapacity"
        Me.txtFullChargeCapacity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFullChargeCapacity.Size = New System.Drawing.Size(181, 29)
        Me.txtFullChargeCapacity.TabIndex = 645
        Me.txtFullChargeCapacity.TabStop = False
        Me.txtFullChargeCapacity.Text = " "
        '
        'lblFullChargeCapacity
        '
        Me.lblFullChargeCapacity.BackColor = System.Drawing.SystemColors.Control
        Me.lblFullChargeCapacity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFullChargeCapacity.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFullChargeCapacity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFullChargeCapacity.Location = New System.Drawing.Point(88, 332)
        Me.lblFullChargeCapacity.Name = "lblFullChargeCapacity"
        Me.lblFullChargeCapacity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFullChargeCapacity.Size = New System.Drawing.Size(173, 29)
        Me.lblFullChargeCapacity.TabIndex = 646
        Me.lblFullChargeCapacity.Text = "Full Charge Capacity:"
        Me.lblFullChargeCapacity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMaxRechargeTime
        '
        Me.txtMaxRechargeTime.AcceptsReturn = True
        Me.txtMaxRechargeTime.BackColor = System.Drawing.SystemColors.Window
        Me.txtMaxRechargeTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMaxRechargeTime.Enabled = False
        Me.txtMaxRechargeTime.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxRechargeTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMaxRechargeTime.Location = New System.Drawing.Point(263, 410)
        Me.txtMaxRechargeTime.MaxLength = 0
        Me.txtMaxRechargeTime.Name = "txtMaxRechargeTime"
        Me.txtMaxRechargeTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMaxRechargeTime.Size = New System.Drawing.Size(181, 29)
        Me.txtMaxRechargeTime.TabIndex = 643
        Me.txtMaxRechargeTime.TabStop = False
        Me.txtMaxRechargeTime.Text = " "
        '
        'lblMaxRechargeTime
        '
        Me.lblMaxRechargeTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblMaxRechargeTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMaxRechargeTime.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxRechargeTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMaxRechargeTime.Location = New System.Drawing.Point(88, 410)
        Me.lblMaxRechargeTime.Name = "lblMaxRechargeTime"
        Me.lblMaxRechargeTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMaxRechargeTime.Size = New System.Drawing.Size(173, 29)
        Me.lblMaxRechargeTime.TabIndex = 644
        Me.lblMaxRechargeTime.Text = "Max Recharge:"
        Me.lblMaxRechargeTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTimeToFullCharge
        '
        Me.txtTimeToFullCharge.AcceptsReturn = True
        Me.txtTimeToFullCharge.BackColor = System.Drawing.SystemColors.Window
        Me.txtTimeToFullCharge.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTimeToFullCharge.Enabled = False
        Me.txtTimeToFullCharge.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTimeToFullCharge.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTimeToFullCharge.Location = New System.Drawing.Point(263, 371)
        Me.txtTimeToFullCharge.MaxLength = 0
        Me.txtTimeToFullCharge.Name = "txtTimeToFullCharge"
        Me.txtTimeToFullCharge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTimeToFullCharge.Size = New System.Drawing.Size(181, 29)
        Me.txtTimeToFullCharge.TabIndex = 641
        Me.txtTimeToFullCharge.TabStop = False
        Me.txtTimeToFullCharge.Text = " "
        '
        'lblTimeToFullCharge
        '
        Me.lblTimeToFullCharge.BackColor = System.Drawing.SystemColors.Control
        Me.lblTimeToFullCharge.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTimeToFullCharge.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeToFullCharge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimeToFullCharge.Location = New System.Drawing.Point(88, 371)
        Me.lblTimeToFullCharge.Name = "lblTimeToFullCharge"
        Me.lblTimeToFullCharge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTimeToFullCharge.Size = New System.Drawing.Size(173, 29)
        Me.lblTimeToFullCharge.TabIndex = 642
        Me.lblTimeToFullCharge.Text = "Time To Full Charge:"
        Me.lblTimeToFullCharge.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEstimatedRun
        '
        Me.txtEstimatedRun.AcceptsReturn = True
        Me.txtEstimatedRun.BackColor = System.Drawing.SystemColors.Window
        Me.txtEstimatedRun.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEstimatedRun.Enabled = False
        Me.txtEstimatedRun.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEstimatedRun.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEstimatedRun.Location = New System.Drawing.Point(263, 255)
        Me.txtEstimatedRun.MaxLength = 0
        Me.txtEstimatedRun.Name = "txtEstimatedRun"
        Me.txtEstimatedRun.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEstimatedRun.Size = New System.Drawing.Size(181, 29)
        Me.txtEstimatedRun.TabIndex = 639
        Me.txtEstimatedRun.TabStop = False
        Me.txtEstimatedRun.Text = " "
        '
        'lblEstimatedRun
        '
        Me.lblEstimatedRun.BackColor = System.Drawing.SystemColors.Control
        Me.lblEstimatedRun.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEstimatedRun.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstimatedRun.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEstimatedRun.Location = New System.Drawing.Point(88, 255)
        Me.lblEstimatedRun.Name = "lblEstimatedRun"
        Me.lblEstimatedRun.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEstimatedRun.Size = New System.Drawing.Size(173, 29)
        Me.lblEstimatedRun.TabIndex = 640
        Me.lblEstimatedRun.Text = "Estimated Run:"
        Me.lblEstimatedRun.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBatteryStatus
        '
        Me.txtBatteryStatus.AcceptsReturn = True
        Me.txtBatteryStatus.BackColor = System.Drawing.SystemColors.Window
        Me.txtBatteryStatus.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBatteryStatus.Enabled = False
        Me.txtBatteryStatus.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBatteryStatus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBatteryStatus.Location = New System.Drawing.Point(263, 92)
        Me.txtBatteryStatus.MaxLength = 0
        Me.txtBatteryStatus.Name = "txtBatteryStatus"
        Me.txtBatteryStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBatteryStatus.Size = New System.Drawing.Size(236, 29)
        Me.txtBatteryStatus.TabIndex = 637
        Me.txtBatteryStatus.TabStop = False
        Me.txtBatteryStatus.Text = " "
        '
        'lblBatteryStatus
        '
        Me.lblBatteryStatus.BackColor = System.Drawing.SystemColors.Control
        Me.lblBatteryStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBatteryStatus.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatteryStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBatteryStatus.Location = New System.Drawing.Point(88, 92)
        Me.lblBatteryStatus.Name = "lblBatteryStatus"
        Me.lblBatteryStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBatteryStatus.Size = New System.Drawing.Size(173, 29)
        Me.lblBatteryStatus.TabIndex = 638
        Me.lblBatteryStatus.Text = "Battery Status:"
        Me.lblBatteryStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtExpectedLife
        '
        Me.txtExpectedLife.AcceptsReturn = True
        Me.txtExpectedLife.BackColor = System.Drawing.SystemColors.Window
        Me.txtExpectedLife.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExpectedLife.Enabled = False
        Me.txtExpectedLife.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExpectedLife.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExpectedLife.Location = New System.Drawing.Point(263, 291)
        Me.txtExpectedLife.MaxLength = 0
        Me.txtExpectedLife.Name = "txtExpectedLife"
        Me.txtExpectedLife.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExpectedLife.Size = New System.Drawing.Size(181, 29)
        Me.txtExpectedLife.TabIndex = 635
        Me.txtExpectedLife.TabStop = False
        Me.txtExpectedLife.Text = " "
        '
        'lblExpectedLife
        '
        Me.lblExpectedLife.BackColor = System.Drawing.SystemColors.Control
        Me.lblExpectedLife.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExpectedLife.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpectedLife.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExpectedLife.Location = New System.Drawing.Point(88, 291)
        Me.lblExpectedLife.Name = "lblExpectedLife"
        Me.lblExpectedLife.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExpectedLife.Size = New System.Drawing.Size(173, 29)
        Me.lblExpectedLife.TabIndex = 636
        Me.lblExpectedLife.Text = "Expected Life:"
        Me.lblExpectedLife.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(2, 92)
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
        Me.picMenu.Location = New System.Drawing.Point(2, 9)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(80, 80)
        Me.picMenu.TabIndex = 673
        Me.picMenu.TabStop = False
        '
        'txtPrior
        '
        Me.txtPrior.BackColor = System.Drawing.Color.Gold
        Me.txtPrior.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrior.Location = New System.Drawing.Point(2, 222)
        Me.txtPrior.Name = "txtPrior"
        Me.txtPrior.ReadOnly = True
        Me.txtPrior.Size = New System.Drawing.Size(80, 29)
        Me.txtPrior.TabIndex = 1
        Me.txtPrior.Text = "Prior"
        Me.txtPrior.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picPrior
        '
        Me.picPrior.Image = CType(resources.GetObject("picPrior.Image"), System.Drawing.Image)
        Me.picPrior.Location = New System.Drawing.Point(2, 140)
        Me.picPrior.Name = "picPrior"
        Me.picPrior.Size = New System.Drawing.Size(80, 80)
        Me.picPrior.TabIndex = 675
        Me.picPrior.TabStop = False
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(2, 528)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(777, 29)
        Me.txtMessage.TabIndex = 676
        '
        'frmIMSH019
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtPrior)
        Me.Controls.Add(Me.picPrior)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Controls.Add(Me.txtHours)
        Me.Controls.Add(Me.lblLifeRemaining)
        Me.Controls.Add(Me.txtLifeRemaining)
        Me.Controls.Add(Me.txtLifePercent)
        Me.Controls.Add(Me.txtFullLifetime)
        Me.Controls.Add(Me.txtPowerLineStatus)
        Me.Controls.Add(Me.txtChargeStatus)
        Me.Controls.Add(Me.lblFullLifetime)
        Me.Controls.Add(Me.lblLifePercent)
        Me.Controls.Add(Me.lblChargeStatus)
        Me.Controls.Add(Me.lblPowerLineStatus)
        Me.Controls.Add(Me.lblSysInfo)
        Me.Controls.Add(Me.lblWMI)
        Me.Controls.Add(Me.txtBatteries)
        Me.Controls.Add(Me.lblBatteries)
        Me.Controls.Add(Me.txtEstimatedCharge)
        Me.Controls.Add(Me.lblEstimatedCharge)
        Me.Controls.Add(Me.txtDesignCapacity)
        Me.Controls.Add(Me.lblDesignCapacity)
        Me.Controls.Add(Me.txtDesignVoltage)
        Me.Controls.Add(Me.txtChemistry)
        Me.Controls.Add(Me.lblDesignVoltage)
        Me.Controls.Add(Me.lblChemistry)
        Me.Controls.Add(Me.txtACStatus)
        Me.Controls.Add(Me.lblACStatus)
        Me.Controls.Add(Me.txtFullChargeCapacity)
        Me.Controls.Add(Me.lblFullChargeCapacity)
        Me.Controls.Add(Me.txtMaxRechargeTime)
        Me.Controls.Add(Me.lblMaxRechargeTime)
        Me.Controls.Add(Me.txtTimeToFullCharge)
        Me.Controls.Add(Me.lblTimeToFullCharge)
        Me.Controls.Add(Me.txtEstimatedRun)
        Me.Controls.Add(Me.lblEstimatedRun)
        Me.Controls.Add(Me.txtBatteryStatus)
        Me.Controls.Add(Me.lblBatteryStatus)
        Me.Controls.Add(Me.txtExpectedLife)
        Me.Controls.Add(Me.lblExpectedLife)
        Me.Name = "frmIMSH019"
        Me.Text = "HERON - Battery Status"
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPrior, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
