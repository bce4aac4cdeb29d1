<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH008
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIMSH008))
        Me.txtMenu = New System.Windows.Forms.TextBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtProcessorFamily = New System.Windows.Forms.TextBox()
        Me.lblProcessorFamily = New System.Windows.Forms.Label()
        Me.txtManufacturer = New System.Windows.Forms.TextBox()
        Me.lblManufacturer = New System.Windows.Forms.Label()
        Me.lblNetworkConnected = New System.Windows.Forms.Label()
        Me.txtL3Cache = New System.Windows.Forms.TextBox()
        Me.lblL3Cache = New System.Windows.Forms.Label()
        Me.txtL2Cache = New System.Windows.Forms.TextBox()
        Me.lblL2Cache = New System.Windows.Forms.Label()
        Me.txtSpeed = New System.Windows.Forms.TextBox()
        Me.lblSpeed = New System.Windows.Forms.Label()
        Me.txtCores = New System.Windows.Forms.TextBox()
        Me.lblCores = New System.Windows.Forms.Label()
        Me.txtProcessors = New System.Windows.Forms.TextBox()
        Me.lblProcessors = New System.Windows.Forms.Label()
        Me.txtProcessor = New System.Windows.Forms.TextBox()
        Me.lblProcessor = New System.Windows.Forms.Label()
        Me.txtOperatingSystem = New System.Windows.Forms.TextBox()
        Me.lblOperatingSystem = New System.Windows.Forms.Label()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.lblUser = New System.Windows.Forms.Label()
        Me.txtComputer = New System.Windows.Forms.TextBox()
        Me.lblComputer = New System.Windows.Forms.Label()
        Me.txtApplicationVersion = New System.Windows.Forms.TextBox()
        Me.lblApplicationVersion = New System.Windows.Forms.Label()
        Me.txtNetwork = New System.Windows.Forms.TextBox()
        Me.lblForms = New System.Windows.Forms.Label()
        Me.lblTasks = New System.Windows.Forms.Label()
        Me.lblMouse = New System.Windows.Forms.Label()
        Me.lblVideo = New System.Windows.Forms.Label()
        Me.lblBattery = New System.Windows.Forms.Label()
        Me.lblDatabase = New System.Windows.Forms.Label()
        Me.lblDisk = New System.Windows.Forms.Label()
        Me.lblNetwork = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblDatabaseVersion = New System.Windows.Forms.Label()
        Me.txtDatabaseVersion = New System.Windows.Forms.TextBox()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.txtDate = New System.Windows.Forms.TextBox()
        Me.lblDatabaseFile = New System.Windows.Forms.Label()
        Me.txtDatabaseFile = New System.Windows.Forms.TextBox()
        Me.lblArchitecture = New System.Windows.Forms.Label()
        Me.txtArchitecture = New System.Windows.Forms.TextBox()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtMenu
        '
        Me.txtMenu.BackColor = System.Drawing.Color.Gold
        Me.txtMenu.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMenu.Location = New System.Drawing.Point(12, 98)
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
        Me.txtMessage.Location = New System.Drawing.Point(9, 528)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(765, 29)
        Me.txtMessage.TabIndex = 639
        '
        'txtProcessorFamily
        '
        Me.txtProcessorFamily.BackColor = System.Drawing.Color.White
        Me.txtProcessorFamily.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProcessorFamily.Location = New System.Drawing.Point(306, 303)
        Me.txtProcessorFamily.MaxLength = 100
        Me.txtProcessorFamily.Name = "txtProcessorFamily"
        Me.txtProcessorFamily.ReadOnly = True
        Me.txtProcessorFamily.Size = New System.Drawing.Size(468, 29)
        Me.txtProcessorFamily.TabIndex = 670
        '
        'lblProcessorFamily
        '
        Me.lblProcessorFamily.BackColor = System.Drawing.Color.White
        Me.lblProcessorFamily.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcessorFamily.Location = New System.Drawing.Point(101, 303)
        Me.lblProcessorFamily.Name = "lblProcessorFamily"
        Me.lblProcessorFamily.Size = New System.Drawing.Size(200, 29)
        Me.lblProcessorFamily.TabIndex = 669
        Me.lblProcessorFamily.Text = "Processor Family:"
        Me.lblProcessorFamily.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtManufacturer
        '
        Me.txtManufacturer.BackColor = System.Drawing.Color.White
        Me.txtManufacturer.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtManufacturer.Location = New System.Drawing.Point(307, 348)
        Me.txtManufacturer.MaxLength = 100
        Me.txtManufacturer.Name = "txtManufacturer"
        Me.txtManufacturer.ReadOnly = True
        Me.txtManufacturer.Size = New System.Drawing.Size(467, 29)
        Me.txtManufacturer.TabIndex = 668
        '
        'lblManufacturer
        '
        Me.lblManufacturer.BackColor = System.Drawing.Color.White
        Me.lblManufacturer.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblManufacturer.Location = New System.Drawing.Point(102, 348)
        Me.lblManufacturer.Name = "lblManufacturer"
        Me.lblManufacturer.Size = New System.Drawing.Size(200, 29)
        Me.lblManufacturer.TabIndex = 667
        Me.lblManufacturer.Text = "Manufacturer:"
        Me.lblManufacturer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNetworkConnected
        '
        Me.lblNetworkConnected.BackColor = System.Drawing.Color.White
        Me.lblNetworkConnected.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetworkConnected.Location = New System.Drawing.Point(445, 12)
        Me.lblNetworkConnected.Name = "lblNetworkConnected"
        Me.lblNetworkConnected.Size = New System.Drawing.Size(282, 29)
        Me.lblNetworkConnected.TabIndex = 666
        Me.lblNetworkConnected.Text = "Network Connected:"
        Me.lblNetworkConnected.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtL3Cache
        '
        Me.txtL3Cache.BackColor = System.Drawing.Color.White
        Me.txtL3Cache.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL3Cache.Location = New System.Drawing.Point(562, 431)
        Me.txtL3Cache.MaxLength = 100
        Me.txtL3Cache.Name = "txtL3Cache"
        Me.txtL3Cache.ReadOnly = True
        Me.txtL3Cache.Size = New System.Drawing.Size(212, 29)
        Me.txtL3Cache.TabIndex = 665
        '
        'lblL3Cache
        '
        Me.lblL3Cache.BackColor = System.Drawing.Color.White
        Me.lblL3Cache.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL3Cache.Location = New System.Drawing.Point(443, 431)
        Me.lblL3Cache.Name = "lblL3Cache"
        Me.lblL3Cache.Size = New System.Drawing.Size(113, 29)
        Me.lblL3Cache.TabIndex = 664
        Me.lblL3Cache.Text = "L3 Cache:"
        Me.lblL3Cache.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtL2Cache
        '
        Me.txtL2Cache.BackColor = System.Drawing.Color.White
        Me.txtL2Cache.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL2Cache.Location = New System.Drawing.Point(308, 431)
        Me.txtL2Cache.MaxLength = 100
        Me.txtL2Cache.Name = "txtL2Cache"
        Me.txtL2Cache.ReadOnly = True
        Me.txtL2Cache.Size = New System.Drawing.Size(129, 29)
        Me.txtL2Cache.TabIndex = 663
        '
        'lblL2Cache
        '
        Me.lblL2Cache.BackColor = System.Drawing.Color.White
        Me.lblL2Cache.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL2Cache.Location = New System.Drawing.Point(102, 430)
        Me.lblL2Cache.Name = "lblL2Cache"
        Me.lblL2Cache.Size = New System.Drawing.Size(200, 30)
        Me.lblL2Cache.TabIndex = 662
        Me.lblL2Cache.Text = "L2 Cache:"
        Me.lblL2Cache.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSpeed
        '
        Me.txtSpeed.BackColor = System.Drawing.Color.White
        Me.txtSpeed.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpeed.Location = New System.Drawing.Point(640, 389)
        Me.txtSpeed.MaxLength = 100
        Me.txtSpeed.Name = "txtSpeed"
        Me.txtSpeed.ReadOnly = True
        Me.txtSpeed.Size = New System.Drawing.Size(132, 29)
        Me.txtSpeed.TabIndex = 661
        '
        'lblSpeed
        '
        Me.lblSpeed.BackColor = System.Drawing.Color.White
        Me.lblSpeed.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpeed.Location = New System.Drawing.Point(490, 389)
        Me.lblSpeed.Name = "lblSpeed"
        Me.lblSpeed.Size = New System.Drawing.Size(144, 29)
        Me.lblSpeed.TabIndex = 660
        Me.lblSpeed.Text = "Speed (GHz):"
        Me.lblSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCores
        '
        Me.txtCores.BackColor = System.Drawing.Color.White
        Me.txtCores.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCores.Location = New System.Drawing.Point(443, 389)
        Me.txtCores.MaxLength = 100
        Me.txtCores.Name = "txtCores"
        Me.txtCores.ReadOnly = True
        Me.txtCores.Size = New System.Drawing.Size(41, 29)
        Me.txtCores.TabIndex = 659
        '
        'lblCores
        '
        Me.lblCores.BackColor = System.Drawing.Color.White
        Me.lblCores.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCores.Location = New System.Drawing.Point(353, 389)
        Me.lblCores.Name = "lblCores"
        Me.lblCores.Size = New System.Drawing.Size(84, 29)
        Me.lblCores.TabIndex = 658
        Me.lblCores.Text = "Cores:"
        Me.lblCores.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProcessors
        '
        Me.txtProcessors.BackColor = System.Drawing.Color.White
        Me.txtProcessors.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProcessors.Location = New System.Drawing.Point(307, 389)
        Me.txtProcessors.MaxLength = 100
        Me.txtProcessors.Name = "txtProcessors"
        Me.txtProcessors.ReadOnly = True
        Me.txtProcessors.Size = New System.Drawing.Size(41, 29)
        Me.txtProcessors.TabIndex = 657
        '
        'lblProcessors
        '
        Me.lblProcessors.BackColor = System.Drawing.Color.White
        Me.lblProcessors.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcessors.Location = New System.Drawing.Point(102, 389)
        Me.lblProcessors.Name = "lblProcessors"
        Me.lblProcessors.Size = New System.Drawing.Size(200, 29)
        Me.lblProcessors.TabIndex = 656
        Me.lblProcessors.Text = "Processors:"
        Me.lblProcessors.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProcessor
        '
        Me.txtProcessor.BackColor = System.Drawing.Color.White
        Me.txtProcessor.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProcessor.Location = New System.Drawing.Point(307, 261)
        Me.txtProcessor.MaxLength = 100
        Me.txtProcessor.Name = "txtProcessor"
        Me.txtProcessor.ReadOnly = True
        Me.txtProcessor.Size = New System.Drawing.Size(249, 29)
        Me.txtProcessor.TabIndex = 655
        '
        'lblProcessor
        '
        Me.lblProcessor.BackColor = System.Drawing.Color.White
        Me.lblProcessor.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcessor.Location = New System.Drawing.Point(102, 261)
        Me.lblProcessor.Name = "lblProcessor"
        Me.lblProcessor.Size = New System.Drawing.Size(200, 29)
        Me.lblProcessor.TabIndex = 654
        Me.lblProcessor.Text = "Processor ID:"
        Me.lblProcessor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOperatingSystem
        '
        Me.txtOperatingSystem.BackColor = System.Drawing.Color.White
        Me.txtOperatingSystem.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperatingSystem.Location = New System.Drawing.Point(307, 219)
        Me.txtOperatingSystem.MaxLength = 100
        Me.txtOperatingSystem.Name = "txtOperatingSystem"
        Me.txtOperatingSystem.ReadOnly = True
        Me.txtOperatingSystem.Size = New System.Drawing.Size(467, 29)
        Me.txtOperatingSystem.TabIndex = 653
        '
        'lblOperatingSystem
        '
        Me.lblOperatingSystem.BackColor = System.Drawing.Color.White
        Me.lblOperatingSystem.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperatingSystem.Location = New System.Drawing.Point(101, 219)
        Me.lblOperatingSystem.Name = "lblOperatingSystem"
        Me.lblOperatingSystem.Size = New System.Drawing.Size(200, 29)
        Me.lblOperatingSystem.TabIndex = 652
        Me.lblOperatingSystem.Text = "Operating System:"
        Me.lblOperatingSystem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUser
        '
        Me.txtUser.BackColor = System.Drawing.Color.White
        Me.txtUser.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUser.Location = New System.Drawing.Point(307, 135)
        Me.txtUser.MaxLength = 100
        Me.txtUser.Name = "txtUser"
        Me.txtUser.ReadOnly = True
        Me.txtUser.Size = New System.Drawing.Size(467, 29)
        Me.txtUser.TabIndex = 651
        '
        'lblUser
        '
        Me.lblUser.BackColor = System.Drawing.Color.White
        Me.lblUser.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser.Location = New System.Drawing.Point(102, 136)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(200, 28)
        Me.lblUser.TabIndex = 650
        Me.lblUser.Text = "User:"
        Me.lblUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtComputer
        '
        Me.txtComputer.BackColor = System.Drawing.Color.White
        Me.txtComputer.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComputer.Location = New System.Drawing.Point(307, 177)
        Me.txtComputer.MaxLength = 100
        Me.txtComputer.Name = "txtComputer"
        Me.txtComputer.ReadOnly = True
        Me.txtComputer.Size = New System.Drawing.Size(467, 29)
        Me.txtComputer.TabIndex = 649
        '
        'lblComputer
        '
        Me.lblComputer.BackColor = System.Drawing.Color.White
        Me.lblComputer.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComputer.Location = New System.Drawing.Point(102, 177)
        Me.lblComputer.Name = "lblComputer"
        Me.lblComputer.Size = New System.Drawing.Size(200, 29)
        Me.lblComputer.TabIndex = 648
        Me.lblComputer.Text = "Computer:"
        Me.lblComputer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtApplicationVersion
        '
        Me.txtApplicationVersion.BackColor = System.Drawing.Color.White
        Me.txtApplicationVersion.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtApplicationVersion.Location = New System.Drawing.Point(308, 12)
        Me.txtApplicationVersion.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.txtApplicationVersion.MaxLength = 100
        Me.txtApplicationVersion.Name = "txtApplicationVersion"
        Me.txtApplicationVersion.ReadOnly = True
        Me.txtApplicationVersion.Size = New System.Drawing.Size(131, 29)
        Me.txtApplicationVersion.TabIndex = 643
        '
        'lblApplicationVersion
        '
        Me.lblApplicationVersion.BackColor = System.Drawing.Color.White
        Me.lblApplicationVersion.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApplicationVersion.Location = New System.Drawing.Point(102, 12)
        Me.lblApplicationVersion.Name = "lblApplicationVersion"
        Me.lblApplicationVersion.Size = New System.Drawing.Size(200, 29)
        Me.lblApplicationVersion.TabIndex = 642
        Me.lblApplicationVersion.Text = "Application Version:"
        Me.lblApplicationVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNetwork
        '
        Me.txtNetwork.BackColor = System.Drawing.Color.White
        Me.txtNetwork.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtNetwork.Location = New System.Drawing.Point(733, 12)
        Me.txtNetwork.MaxLength = 100
        Me.txtNetwork.Name = "txtNetwork"
        Me.txtNetwork.ReadOnly = True
        Me.txtNetwork.Size = New System.Drawing.Size(41, 29)
        Me.txtNetwork.TabIndex = 671
        '
        'lblForms
        '
        Me.lblForms.BackColor = System.Drawing.Color.Gold
        Me.lblForms.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblForms.Location = New System.Drawing.Point(280, 488)
        Me.lblForms.Name = "lblForms"
        Me.lblForms.Size = New System.Drawing.Size(72, 28)
        Me.lblForms.TabIndex = 4
        Me.lblForms.Text = "Forms"
        '
        'lblTasks
        '
        Me.lblTasks.BackColor = System.Drawing.Color.Gold
        Me.lblTasks.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTasks.Location = New System.Drawing.Point(539, 488)
        Me.lblTasks.Name = "lblTasks"
        Me.lblTasks.Size = New System.Drawing.Size(66, 28)
        Me.lblTasks.TabIndex = 7
        Me.lblTasks.Text = "Tasks"
        '
        'lblMouse
        '
        Me.lblMouse.BackColor = System.Drawing.Color.Gold
        Me.lblMouse.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblMouse.Location = New System.Drawing.Point(358, 488)
        Me.lblMouse.Name = "lblMouse"
        Me.lblMouse.Size = New System.Drawing.Size(76, 28)
        Me.lblMouse.TabIndex = 5
        Me.lblMouse.Text = "Mouse"
        '
        'lblVideo
        '
        Me.lblVideo.BackColor = System.Drawing.Color.Gold
        Me.lblVideo.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblVideo.Location = New System.Drawing.Point(704, 488)
        Me.lblVideo.Name = "lblVideo"
        Me.lblVideo.Size = New System.Drawing.Size(68, 28)
        Me.lblVideo.TabIndex = 9
        Me.lblVideo.Text = "Video"
        '
        'lblBattery
        '
        Me.lblBattery.BackColor = System.Drawing.Color.Gold
        Me.lblBattery.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblBattery.Location = New System.Drawing.Point(10, 488)
        Me.lblBattery.Name = "lblBattery"
        Me.lblBattery.Size = New System.Drawing.Size(82, 28)
        Me.lblBattery.TabIndex = 1
        Me.lblBattery.Text = "Battery"
        '
        'lblDatabase
        '
        Me.lblDatabase.BackColor = System.Drawing.Color.Gold
        Me.lblDatabase.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDatabase.Location = New System.Drawing.Point(101, 488)
        Me.lblDatabase.Name = "lblDatabase"
        Me.lblDatabase.Size = New System.Drawing.Size(102, 28)
        Me.lblDatabase.TabIndex = 2
        Me.lblDatabase.Text = "Database"
        '
        'lblDisk
        '
        Me.lblDisk.BackColor = System.Drawing.Color.Gold
        Me.lblDisk.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDisk.Location = New System.Drawing.Point(209, 488)
        Me.lblDisk.Name = "lblDisk"
        Me.lblDisk.Size = New System.Drawing.Size(65, 28)
        Me.lblDisk.TabIndex = 3
        Me.lblDisk.Text = "Disk"
        '
        'lblNetwork
        '
        Me.lblNetwork.BackColor = System.Drawing.Color.Gold
        Me.lblNetwork.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNetwork.Location = New System.Drawing.Point(440, 488)
        Me.lblNetwork.Name = "lblNetwork"
        Me.lblNetwork.Size = New System.Drawing.Size(93, 28)
        Me.lblNetwork.TabIndex = 6
        Me.lblNetwork.Text = "Network"
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.Color.Gold
        Me.lblVersion.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblVersion.Location = New System.Drawing.Point(611, 488)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(87, 28)
        Me.lblVersion.TabIndex = 8
        Me.lblVersion.Text = "Version"
        '
        'lblDatabaseVersion
        '
        Me.lblDatabaseVersion.BackColor = System.Drawing.Color.White
        Me.lblDatabaseVersion.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatabaseVersion.Location = New System.Drawing.Point(101, 51)
        Me.lblDatabaseVersion.Name = "lblDatabaseVersion"
        Me.lblDatabaseVersion.Size = New System.Drawing.Size(200, 29)
        Me.lblDatabaseVersion.TabIndex = 640
        Me.lblDatabaseVersion.Text = "Database Version:"
        Me.lblDatabaseVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDatabaseVersion
        '
        Me.txtDatabaseVersion.BackColor = System.Drawing.Color.White
        Me.txtDatabaseVersion.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatabaseVersion.Location = New System.Drawing.Point(308, 51)
        Me.txtDatabaseVersion.MaxLength = 100
        Me.txtDatabaseVersion.Name = "txtDatabaseVersion"
        Me.txtDatabaseVersion.ReadOnly = True
        Me.txtDatabaseVersion.Size = New System.Drawing.Size(131, 29)
        Me.txtDatabaseVersion.TabIndex = 641
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.White
        Me.lblDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Location = New System.Drawing.Point(445, 51)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(63, 29)
        Me.lblDate.TabIndex = 644
        Me.lblDate.Text = "Date:"
        '
        'txtDate
        '
        Me.txtDate.BackColor = System.Drawing.Color.White
        Me.txtDate.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate.Location = New System.Drawing.Point(514, 51)
        Me.txtDate.MaxLength = 100
        Me.txtDate.Name = "txtDate"
        Me.txtDate.ReadOnly = True
        Me.txtDate.Size = New System.Drawing.Size(260, 29)
        Me.txtDate.TabIndex = 645
        '
        'lblDatabaseFile
        '
        Me.lblDatabaseFile.BackColor = System.Drawing.Color.White
        Me.lblDatabaseFile.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatabaseFile.Location = New System.Drawing.Point(102, 94)
        Me.lblDatabaseFile.Name = "lblDatabaseFile"
        Me.lblDatabaseFile.Size = New System.Drawing.Size(200, 28)
        Me.lblDatabaseFile.TabIndex = 646
        Me.lblDatabaseFile.Text = "Database File:"
        Me.lblDatabaseFile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDatabaseFile
        '
        Me.txtDatabaseFile.BackColor = System.Drawing.Color.White
        Me.txtDatabaseFile.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatabaseFile.Location = New System.Drawing.Point(307, 93)
        Me.txtDatabaseFile.MaxLength = 100
        Me.txtDatabaseFile.Name = "txtDatabaseFile"
        Me.txtDatabaseFile.ReadOnly = True
        Me.txtDatabaseFile.Size = New System.Drawing.Size(467, 29)
        Me.txtDatabaseFile.TabIndex = 647
        '
        'lblArchitecture
        '
        Me.lblArchitecture.BackColor = System.Drawing.Color.White
        Me.lblArchitecture.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArchitecture.Location = New System.Drawing.Point(562, 261)
        Me.lblArchitecture.Name = "lblArchitecture"
        Me.lblArchitecture.Size = New System.Drawing.Size(136, 29)
        Me.lblArchitecture.TabIndex = 672
        Me.lblArchitecture.Text = "Architecture:"
        Me.lblArchitecture.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtArchitecture
        '
        Me.txtArchitecture.BackColor = System.Drawing.Color.White
        Me.txtArchitecture.Font = New System.Drawing.Font("Palatino Linotype", 12.0!)
        Me.txtArchitecture.Location = New System.Drawing.Point(704, 261)
        Me.txtArchitecture.MaxLength = 100
        Me.txtArchitecture.Name = "txtArchitecture"
        Me.txtArchitecture.ReadOnly = True
        Me.txtArchitecture.Size = New System.Drawing.Size(70, 29)
        Me.txtArchitecture.TabIndex = 673
        Me.txtArchitecture.Text = " "
        '
        'frmIMSH008
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.txtArchitecture)
        Me.Controls.Add(Me.lblArchitecture)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblNetwork)
        Me.Controls.Add(Me.lblForms)
        Me.Controls.Add(Me.lblTasks)
        Me.Controls.Add(Me.lblMouse)
        Me.Controls.Add(Me.lblVideo)
        Me.Controls.Add(Me.lblBattery)
        Me.Controls.Add(Me.lblDatabase)
        Me.Controls.Add(Me.lblDisk)
        Me.Controls.Add(Me.txtNetwork)
        Me.Controls.Add(Me.txtProcessorFamily)
        Me.Controls.Add(Me.lblProcessorFamily)
        Me.Controls.Add(Me.txtManufacturer)
        Me.Controls.Add(Me.lblManufacturer)
        Me.Controls.Add(Me.lblNetworkConnected)
        Me.Controls.Add(Me.txtL3Cache)
        Me.Controls.Add(Me.lblL3Cache)
        Me.Controls.Add(Me.txtL2Cache)
        Me.Controls.Add(Me.lblL2Cache)
        Me.Controls.Add(Me.txtSpeed)
        Me.Controls.Add(Me.lblSpeed)
        Me.Controls.Add(Me.txtCores)
        Me.Controls.Add(Me.lblCores)
        Me.Controls.Add(Me.txtProcessors)
        Me.Controls.Add(Me.lblProcessors)
        Me.Controls.Add(Me.txtProcessor)
        Me.Controls.Add(Me.lblProcessor)
        Me.Controls.Add(Me.txtOperatingSystem)
        Me.Controls.Add(Me.lblOperatingSystem)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.lblUser)
        Me.Controls.Add(Me.txtComputer)
        Me.Controls.Add(Me.lblComputer)
        Me.Controls.Add(Me.txtDatabaseFile)
        Me.Controls.Add(Me.lblDatabaseFile)
        Me.Controls.Add(Me.txtDate)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.txtApplicationVersion)
        Me.Controls.Add(Me.lblApplicationVersion)
        Me.Controls.Add(Me.txtDatabaseVersion)
        Me.Controls.Add(Me.lblDatabaseVersion)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtMenu)
        Me.Controls.Add(Me.picMenu)
        Me.Name = "frmIMSH008"
        Me.Text = "HERON - Diagnostics"
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtMenu As TextBox
    Friend WithEvents picMenu As PictureBox
    Friend WithEvents txtMessage As TextBox
    Friend WithEvents txtProcessorFamily As TextBox
    Friend WithEvents lblProcessorFamily As Label
    Friend WithEvents txtManufacturer As TextBox
    Friend WithEvents lblManufacturer As Label
    Friend WithEvents lblNetworkConnected As Label
    Friend WithEvents txtL3Cache As TextBox
    Friend WithEvents lblL3Cache As Label
    Friend WithEvents txtL2Cache As TextBox
    Friend WithEvents lblL2Cache As Label
    Friend WithEvents txtSpeed As TextBox
    Friend WithEvents lblSpeed As Label
    Friend WithEvents txtCores As TextBox
    Friend WithEvents lblCores As Label
    Friend WithEvents txtProcessors As TextBox
    Friend WithEvents lblProcessors As Label
    Friend WithEvents txtProcessor As TextBox
    Friend WithEvents lblProcessor As Label
    Friend WithEvents txtOperatingSystem As TextBox
    Friend WithEvents lblOperatingSystem As Label
    Friend WithEvents txtUser As TextBox
    Friend WithEvents lblUser As Label
    Friend WithEvents txtComputer As TextBox
    Friend WithEvents lblComputer As Label
    Friend WithEvents lblApplicationVersion As Label
    Friend WithEvents txtNetwork As TextBox
    Friend WithEvents lblForms As Label
    Friend WithEvents lblTasks As Label
    Friend WithEvents lblMouse As Label
    Friend WithEvents lblVideo As Label
    Friend WithEvents lblBattery As Label
    Friend WithEvents lblDatabase As Label
    Friend WithEvents lblDisk As Label
    Friend WithEvents lblNetwork As Label
    Friend WithEvents lblVersion As Label
    Public WithEvents txtApplicationVersion As TextBox
    Friend WithEvents lblDatabaseVersion As Label
    Friend WithEvents txtDatabaseVersion As TextBox
    Friend WithEvents lblDate As Label
    Friend WithEvents txtDate As TextBox
    Friend WithEvents lblDatabaseFile As Label
    Friend WithEvents txtDatabaseFile As TextBox
    Friend WithEvents lblArchitecture As Label
    Friend WithEvents txtArchitecture As TextBox
End Class
