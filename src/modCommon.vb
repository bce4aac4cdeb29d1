' Collects facts about the machine, the logged-on user and that user's stored preferences into
' public module variables, and logs each step as a coded line in a diagnostics text file. Every
' routine reports by putting text in the shared pszErrorText buffer and then calling
' WriteDiagnostics, so OpenDiagnosticsFile has to run first or the messages are silently dropped.
' The database routines call OpenLocalDatabaseConnection for a fresh cn, run one query, and close
' cn themselves. Errors are handled with On Error Resume Next plus checks of Err.Number, so a
' failing statement is skipped and the statements after it still run. GetUserID must precede
' GetUserPreferences because the preference query filters on the pintLoggedUserID it sets.
Imports System.Data.OleDb
Imports System.IO
Imports System.Management
Imports System.Net

Module modCommon
    ''' <summary>
    ''' Program-wide state shared by every form and routine. String flags hold "Y" or "N" rather
    ''' than Booleans, and most Get routines reset their own fields at the start of each call before
    ''' filling them again.
    ''' </summary>
    Public pintUserID, pintStudentID As Integer
    Public pszBatteryChemistry, pszBatteryStatus, pszBIOSText As String
    Public pszCleanString, pszComputer, pszComputerName As String
    Public pszConnectionString, pszCopyright, pszCPUVendor, pszDatabaseFilename As String
    Public pszDatabaseDate, pszDatabaseStatus, pszDatabaseVersion, pszDefaultContinent As String
    Public pszDefaultCountry, pszDefaultLanguage, pszDefaultSubCountry, pszDiagnosticsOkay As String
    Public pszDiagnosticWrite, pszErrorText, pszFamilyName, pszFilePath As String
    Public pszGraphicsDesc, pszHostName, pszInitialized, pszInstallPath As String
    Public pszIPAddress, pszLoggedDomain, pszLoggedUser, pszLoggedUserRole As String
    Public pszMode, pszMACAddress, pszNetworkConnected, pszNetworkStatus As String
    Public pszOperatingSystem, pszOSArchitecture, pszPowerStatus As String
    Public pszProcessorDesc, pszProcessorIDs, pszScenarioDesc, pszSKUText, pszSQL As String
    Public pszStudentName, pszSpeechVoice, pszUsingAC, pszVersion As String
    ''' <summary>
    ''' Cache sizes are running totals: GetProcessingResources adds each processor's L2 and L3 value
    ''' to these, starting from zero.
    ''' </summary>
    Public pnumL2Cache, pnumL3Cache As Single
    Public pintActiveScenario, pintAvailableRAM As Integer
    ''' <summary>
    ''' Filled by GetPowerStatus from WMI battery properties. The units follow the log text there:
    ''' minutes for times, milliwatt-hours for capacities, millivolts for voltage.
    ''' </summary>
    Public pintBatteryDesignVoltage, pintBatteryEstimatedChargeRemaining As Short
    Public pintBatteryEstimatedRunTime As Integer
    Public pintBatteryFullChargeCapacity, pintBatteryExpectedLife As Integer
    Public pintBatteryDesignCapacity As Integer
    Public pintBatteryMaxRechargeTime As Integer
    Public pintBatteryTimeToFullCharge As Integer
    Public pintBatteries As Short
    Public pintCores, pintCPUs, pintDisabledBlue As Short
    Public pintDisabledGreen, pintDisabledRed As Short
    Public pintDiskMegs As Integer
    Public pintEnabledBlue, pintEnabledGreen, pintEnabledRed As Short
    Public pintFamilyID As Short
    Public pintFormNumber, pintFormsCount As Integer
    Public pintLabelBlue, pintLabelGreen, pintLabelRed As Short
    Public pintLoggedUserID As Integer
    Public pintMonitors As Short
    Public pintPreferenceID, pintRegistryValue As Integer
    Public pintResponseDays As Integer
    Public pintScreenHeight, pintScreenWidth, pintSKUID As Short
    Public pintSpeechRate, pintSpeechVolume, pintSpeed, pintTotalRAM As Integer
    Public pintBackColorBlue, pintBackColorGreen, pintBackColorRed As Short
    ''' <summary>
    ''' One stream variable serves both files. OpenHelpFile reassigns it, but the diagnostics
    ''' StreamWriter keeps its own reference to the stream it was built on, so logging continues
    ''' after the reassignment.
    ''' </summary>
    Public fs As FileStream
    Public cn As OleDbConnection
    ''' <summary>
    ''' Usable only while pszDiagnosticsOkay is "Y". Otherwise it may be Nothing or already closed.
    ''' </summary>
    Public DiagnosticsText As StreamWriter
    Public HelpText As StreamReader
    ''' <summary>
    ''' Parallel arrays filled by OpenHelpFile. Index i pairs a form name in arrForms with its help
    ''' text in arrHelpText, for i from 0 to pintFormsCount.
    ''' </summary>
    Public arrForms(), arrHelpText() As String

    ''' <summary>
    ''' Opens the log for writing and sets pszDiagnosticsOkay to "Y" only if both the stream and its
    ''' writer were created. On failure it leaves the reason in pszErrorText and does not write it,
    ''' because the log is not available.
    ''' </summary>
    Public Sub OpenDiagnosticsFile()
        On Error Resume Next
        'COM-001
        Err.Clear()
        Dim pszFilePathSpec As String = pszFilePath & "\Diagnostics.txt"
        ' FileMode.Open fails when the file does not already exist. Writes then start at offset
        ' zero and overwrite the old bytes in place rather than appending.
        fs = New FileStream(pszFilePathSpec, FileMode.Open, FileAccess.Write)
        ' Err.Number is an Integer, so comparing it with Nothing is the same as comparing it with
        ' 0.
        If Err.Number <> Nothing Then
            pszErrorText = "COM-001 This user is not authorized to open " & pszFilePathSpec & " for writing " & CStr(Err.Number) & " " & Err.Description
            Exit Sub
        End If
        'COM-002
        DiagnosticsText = New StreamWriter(fs)
        If Err.Number <> Nothing Then
            pszErrorText = "COM-002 " & CStr(Err.Number) & " " & Err.Description
            Exit Sub
        End If
        pszDiagnosticsOkay = "Y"
    End Sub

    ''' <summary>
    ''' Appends the current pszErrorText as one line. Every caller sets pszErrorText first, which
    ''' makes the order of those two steps essential. While the log is not open, the text is dropped
    ''' without an error.
    ''' </summary>
    Public Sub WriteDiagnostics()
        On Error Resume Next
        'COM-003
        If pszDiagnosticsOkay = "Y" Then DiagnosticsText.WriteLine(pszErrorText)
        If Err.Number <> Nothing Then
            pszErrorText = "COM-003 " & CStr(Err.Number) & " " & Err.Description
            ' A failed write is shown to the user instead, because the log itself is what failed.
            MsgBox(pszErrorText)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Creates and opens a new connection in cn. The first successful call checks that the folder
    ''' and the database file exist and builds pszConnectionString. Later calls skip those checks
    ''' and reuse the string. Each caller is responsible for closing cn.
    ''' </summary>
    Public Sub OpenLocalDatabaseConnection()
        On Error Resume Next
        'COM-004
        If pszInitialized <> "Y" Then
            pszDatabaseFilename = "Erodios.mdb"
            If My.Computer.FileSystem.DirectoryExists(pszFilePath) Then
                'Good!
            Else
                pszErrorText = "COM-004 path " & pszFilePath & " does not exist"
                WriteDiagnostics()
                Err.Clear()
                Exit Sub
            End If
            Dim pszDatabaseFilespec As String = pszFilePath & "\" & pszDatabaseFilename
            If My.Computer.FileSystem.FileExists(pszDatabaseFilespec) Then
                'Good!
            Else
                pszErrorText = "COM-005 local database file not found " & pszDatabaseFilespec
                WriteDiagnostics()
                Err.Clear()
                Exit Sub
            End If
            ' The Jet 4.0 OLE DB provider reads the database file directly from the same folder
            ' that was checked above.
            pszConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & pszFilePath & "\" & pszDatabaseFilename & ";"
            pszErrorText = "COM-006 " & pszConnectionString
            ' Marking the module initialized here means a later failure to open cn does not repeat
            ' the file checks on the next call.
            pszInitialized = "Y"
            WriteDiagnostics()
            Err.Clear()
        End If
        ' A new OleDbConnection is created on every call, so the previous cn object is replaced,
        ' not reused.
        cn = New OleDbConnection(pszConnectionString)
        cn.Open()
        ' The failure is logged as three lines: a plain message, the error number and text, and
        ' the connection string that was tried.
        If Err.Number <> Nothing Then
            'COM-007
            pszErrorText = "COM-007 Unable to connect to the local database"
            WriteDiagnostics()
            pszErrorText = "COM-007 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            pszErrorText = "COM-007 " & pszConnectionString
            WriteDiagnostics()
            Exit Sub
        End If
        If pszInitialized = "N" Then
            'COM-008
            pszDatabaseStatus = "local"
            pszErrorText = "COM-008 database connection opened "
        End If
    End Sub

    ''' <summary>
    ''' Reads the version description and effective date of the row in tblVersions that matches the
    ''' current pszMode and whose start and end dates span now.
    ''' </summary>
    Public Sub GetDatabaseVersion()
        On Error Resume Next
        'COM-012
        pszDatabaseDate = "12/31/9999 23:59"
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub
        pszSQL = "SELECT dt_start,dt_end,ch_version_desc "
        pszSQL = pszSQL & "FROM tblVersions "
        ' The mode is bound as a positional parameter. A Nothing pszMode is sent as an empty
        ' string rather than as a null.
        pszSQL = pszSQL & "WHERE cc_mode = ? "
        ' The dates are embedded through DateLiteral so the # literals are read month first
        ' whatever the regional settings are.
        pszSQL = pszSQL & "AND dt_start <= #" & DateLiteral(Now()) & "# "
        pszSQL = pszSQL & "AND dt_end >= #" & DateLiteral(Now()) & "# "
        ' Newest start first, and only the first row is read, so when windows overlap the
        ' latest-starting version wins.
        pszSQL = pszSQL & "ORDER BY dt_start DESC"
        Dim cmdSelect As OleDbCommand = New OleDbCommand(pszSQL, cn)
        cmdSelect.Parameters.AddWithValue("@cc_mode", If(pszMode, ""))
        Dim myReader As OleDbDataReader = cmdSelect.ExecuteReader
        If Err.Number <> Nothing Then
            pszErrorText = "COM-012 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            pszErrorText = "COM-012 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If myReader.HasRows Then
            myReader.Read()
            pszDatabaseVersion = myReader.Item(2).ToString
            pszErrorText = "COM-013 Database version = " & pszDatabaseVersion
            WriteDiagnostics()
            'COM-014
            pszErrorText = "COM-014 Database effective = " & Format(CDate(myReader.Item(0).ToString), "G")
            ' Format with "G" renders the start date as a general date and time in the current
            ' culture.
            pszDatabaseDate = Format(CDate(myReader.Item(0).ToString), "G")
            WriteDiagnostics()
        Else
            pszErrorText = "COM-015 No version found "
            WriteDiagnostics()
            pszErrorText = "COM-015 " & pszSQL
            WriteDiagnostics()
            ' Clearing here keeps a missing row from also being reported as COM-017 below.
            Err.Clear()
        End If
        myReader.Close()
        cn.Close()
        If Err.Number <> Nothing Then
            pszErrorText = "COM-017 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    Public Sub GetVideoConfiguration()
        On Error Resume Next
        'COM-018
        Dim allScreens() As Screen = Screen.AllScreens
        ' The screen count is converted through its string form into a Short. For example, 2
        ' screens gives "2" and then 2.
        pintMonitors = CShort(allScreens.Length.ToString)
        pszErrorText = "COM-018 Monitors = " & CStr(pintMonitors)
        WriteDiagnostics()
        'COM-019
        pintScreenHeight = My.Computer.Screen.Bounds.Height
        pintScreenWidth = My.Computer.Screen.Bounds.Width
        pszErrorText = "COM-019 Height = " & CStr(pintScreenHeight) & " Width = " & CStr(pintScreenWidth)
        WriteDiagnostics()
    End Sub

    ''' <summary>
    ''' Splits My.User.Name at the first "/" into user (before it) and domain (after it). When the
    ''' name is empty or has no "/", it uses the Environment user and domain names instead.
    ''' </summary>
    Public Sub GetUserName()
        On Error Resume Next
        'COM-022
        Dim intStringLength As Short
        My.User.InitializeWithWindowsUser()
        intStringLength = Len(Trim(My.User.Name.ToString))
        If intStringLength = Nothing Then
            pszLoggedUser = Trim(Environment.UserName.ToString)
            pszLoggedDomain = Trim(Environment.UserDomainName.ToString)
        Else
            ' InStr is 1-based and returns 0 when the character is absent. For "ab/cd", InStr
            ' gives 3, Left takes 2 characters ("ab"), and Mid starts at 4 for 5 − 3 = 2
            ' characters ("cd").
            Dim intSlashIndex As Short = InStr(My.User.Name.ToString, "/")
            If intSlashIndex = Nothing Then
                pszLoggedUser = Trim(Environment.UserName.ToString)
                pszLoggedDomain = Trim(Environment.UserDomainName.ToString)
            Else
                pszLoggedUser = Left(My.User.Name.ToString, intSlashIndex - 1)
                pszLoggedDomain = Mid(My.User.Name.ToString, intSlashIndex + 1, intStringLength - intSlashIndex)
            End If
        End If
        If Err.Number <> Nothing Then
            pszErrorText = "COM-022 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        Else
            pszErrorText = "COM-023 domain = " & pszLoggedDomain & " user = " & pszLoggedUser & " length = " & CStr(Len(pszLoggedUser))
            WriteDiagnostics()
        End If
    End Sub

    Public Sub GetComputerName()
        On Error Resume Next
        'COM-025
        pszComputerName = Trim(My.Computer.Name)
        If Err.Number <> Nothing Then
            pszErrorText = "COM-025 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        Else
            pszErrorText = "COM-026 computer name = " & pszComputerName & " length = " & CStr(Len(pszComputerName))
            WriteDiagnostics()
        End If
    End Sub

    Public Sub GetOperatingSystem()
        On Error Resume Next
        'COM-028
        pszOperatingSystem = My.Computer.Info.OSFullName & " " & My.Computer.Info.OSVersion
        ' IntPtr.Size reflects the running process. An 8-byte pointer means a 64-bit process, so
        ' this reports the process bitness, not the OS build.
        If IntPtr.Size = 8 Then pszOSArchitecture = "64 bit" Else pszOSArchitecture = "32 bit"
        pszErrorText = "COM-028 Operating System  = " & pszOperatingSystem & " Architecture = " & pszOSArchitecture
        WriteDiagnostics()
        If Err.Number <> Nothing Then
            pszErrorText = "COM-029 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub


    ''' <summary>
    ''' Queries WMI Win32_Battery and fills the battery globals. Because the fields are single
    ''' values, a machine with several batteries ends with the values of the last one enumerated,
    ''' while pintBatteries counts them all.
    ''' </summary>
    Public Sub GetPowerStatus()
        On Error Resume Next
        'COM-042
        pszUsingAC = "using AC"
        pszBatteryChemistry = "not defined"
        pintBatteryTimeToFullCharge = 0
        pintBatteryMaxRechargeTime = 0
        pintBatteryFullChargeCapacity = 0
        pintBatteryExpectedLife = 0
        pintBatteryEstimatedRunTime = 0
        pintBatteryEstimatedChargeRemaining = 0
        pintBatteryDesignVoltage = 0
        pintBatteryDesignCapacity = 0
        Dim intBatteryStatus As Short
        Dim Battery_Searcher As New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_Battery")
        If Err.Number <> Nothing Then
            pszErrorText = "COM-042 WMI Searcher " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            Exit Sub
        End If
        pintBatteries = 0
        pszBatteryStatus = "none"
        For Each WmiPart As ManagementObject In Battery_Searcher.Get()
            ' If an error is pending when an item arrives, its whole body is skipped and the
            ' battery is not counted.
            If Err.Number = Nothing Then
                pintBatteries = pintBatteries + 1
                pszErrorText = "COM-043 Caption = " & Trim(CStr(WmiPart.Properties("Caption").Value))
                WriteDiagnostics()
                intBatteryStatus = WmiPart.Properties("BatteryStatus").Value
                ' WMI BatteryStatus codes. Only code 2 sets the power source to AC. A code outside
                ' 1–11 leaves both status strings unchanged from the previous battery or the
                ' defaults.
                Select Case intBatteryStatus
                    Case 1
                        pszBatteryStatus = "discharging"
                        pszPowerStatus = "Battery"
                    Case 2
                        pszBatteryStatus = pszUsingAC
                        pszPowerStatus = pszUsingAC
                    Case 3
                        pszBatteryStatus = "fully charged"
                        pszPowerStatus = "Battery"
                    Case 4
                        pszBatteryStatus = "LOW"
                        pszPowerStatus = "Battery"
                    Case 5
                        pszBatteryStatus = "CRITICAL"
                        pszPowerStatus = "Battery"
                    Case 6
                        pszBatteryStatus = "charging"
                        pszPowerStatus = "Battery"
                    Case 7
                        pszBatteryStatus = "charging and high"
                        pszPowerStatus = "Battery"
                    Case 8
                        pszBatteryStatus = "charging and LOW"
                        pszPowerStatus = "Battery"
                    Case 9
                        pszBatteryStatus = "charging and CRITICAL"
                        pszPowerStatus = "Battery"
                    Case 10
                        pszBatteryStatus = "undefined"
                        pszPowerStatus = "Battery"
                    Case 11
                        pszBatteryStatus = "partially charged"
                        pszPowerStatus = "Battery"
                End Select
                pszErrorText = "COM-044 AC Status = " & pszPowerStatus
                WriteDiagnostics()
                pszErrorText = "COM-045 Battery status  = " & pszBatteryStatus
                WriteDiagnostics()
                ' The detail properties are read and logged only while pszInitialized is "N". The
                ' charge percentage below is read whatever the flag is.
                If pszInitialized = "N" Then
                    'COM-046
                    intBatteryStatus = WmiPart.Properties("Chemistry").Value
                    ' The chemistry code is read into the same Short variable used for status. An
                    ' unlisted code leaves "not defined" in place.
                    Select Case intBatteryStatus
                        Case 1
                            pszBatteryChemistry = "other"
                        Case 2
                            pszBatteryChemistry = "unknown"
                        Case 3
                            pszBatteryChemistry = "Lead acid"
                        Case 4
                            pszBatteryChemistry = "Nickel Cadmium"
                        Case 5
                            pszBatteryChemistry = "Nickel Metal Hydride"
                        Case 6
                            pszBatteryChemistry = "Lithium ion"
                        Case 7
                            pszBatteryChemistry = "Zinc air"
                        Case 8
                            pszBatteryChemistry = "Lithium polymer"
                    End Select
                    pszErrorText = "COM-046 Battery chemistry  = " & pszBatteryChemistry & " " & WmiPart.Properties("Chemistry").Value
                    WriteDiagnostics()
                    'COM-047
                    pintBatteryTimeToFullCharge = WmiPart.Properties("TimeToFullCharge").Value
                    pszErrorText = "COM-047 Battery minutes to full charge  = " & CStr(pintBatteryTimeToFullCharge)
                    WriteDiagnostics()
                    'COM-048
                    pintBatteryMaxRechargeTime = WmiPart.Properties("MaxRechargeTime").Value
                    pszErrorText = "COM-048 Battery maximum minutes to recharge  = " & CStr(pintBatteryMaxRechargeTime)
                    WriteDiagnostics()
                    'COM-049
                    pintBatteryFullChargeCapacity = WmiPart.Properties("FullChargeCapacity").Value
                    pszErrorText = "COM-049 Battery full charge capacity milliwatt-hours  = " & CStr(pintBatteryFullChargeCapacity)
                    WriteDiagnostics()
                    'COM-050
                    pintBatteryExpectedLife = WmiPart.Properties("ExpectedLife").Value
                    pszErrorText = "COM-050 Battery expected life minutes  = " & CStr(pintBatteryExpectedLife)
                    WriteDiagnostics()
                    'COM-051
                    pintBatteryEstimatedRunTime = WmiPart.Properties("EstimatedRunTime").Value
                    pszErrorText = "COM-051 Battery estimated run time minutes  = " & CStr(pintBatteryEstimatedRunTime)
                    WriteDiagnostics()
                    'COM-052
                    pintBatteryDesignVoltage = WmiPart.Properties("DesignVoltage").Value
                    pszErrorText = "COM-052 Battery design voltage millivolts  = " & CStr(pintBatteryDesignVoltage)
                    WriteDiagnostics()
                    'COM-054
                    pintBatteryDesignCapacity = WmiPart.Properties("DesignCapacity").Value
                    pszErrorText = "COM-054 Battery design capacity milliwatt hours = " & CStr(pintBatteryDesignCapacity)
                    WriteDiagnostics()
                End If
                'COM-053
                pintBatteryEstimatedChargeRemaining = CShort(WmiPart.Properties("EstimatedChargeRemaining").Value)
                pszErrorText = "COM-053 Battery estimated charge remaining % = " & CStr(pintBatteryEstimatedChargeRemaining)
                WriteDiagnostics()
            End If
        Next WmiPart
        'COM-055
        pszErrorText = "COM-055 Batteries found  = " & CStr(pintBatteries)
        WriteDiagnostics()
        If Err.Number <> Nothing Then
            pszErrorText = "COM-056 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Counts the processors reported by WMI Win32_Processor, sums their cores and cache sizes,
    ''' joins their ProcessorId values with spaces, and takes speed and family from the first
    ''' processor only. pintFamilyID then drives the lookup in GetCPUFamily.
    ''' </summary>
    Public Sub GetProcessingResources()
        On Error Resume Next
        'COM-057
        pszProcessorDesc = Environment.GetEnvironmentVariable("PROCESSOR_IDENTIFIER").ToString
        pszErrorText = "COM-057 " & pszProcessorDesc
        WriteDiagnostics()
        pnumL2Cache = 0
        pnumL3Cache = 0
        pintCores = Environment.ProcessorCount
        pintCPUs = 0
        pintSpeed = 0
        pintCores = 0
        pszProcessorIDs = ""
        Dim Processor_Searcher As New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_Processor")
        If Err.Number <> Nothing Then
            pszErrorText = "COM-058 WMI Searcher " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            pintCPUs = 1
            Exit Sub
        End If
        ' A pending error at the start of an item sends it to the COM-064 branch, which forces
        ' pintCPUs to 1 and clears the error so later items are processed.
        For Each WmiPart As ManagementObject In Processor_Searcher.Get()
            If Err.Number = Nothing Then
                pszCPUVendor = CStr(WmiPart.Properties("Manufacturer").Value)
                pintCPUs = pintCPUs + 1
                pszProcessorIDs = pszProcessorIDs & Convert.ToString(WmiPart.Properties("ProcessorId").Value) & " "
                ' Only the first enumerated processor supplies clock speed and family. For
                ' example, with two sockets, pintSpeed comes from the one counted as 1.
                If pintCPUs = 1 Then
                    pintSpeed = WmiPart.Properties("CurrentClockSpeed").Value
                    pintFamilyID = CLng(WmiPart.Properties("Family").Value)
                End If
                ' The error is cleared after logging so a failed read does not suppress the cache
                ' and core steps that follow.
                If Err.Number <> Nothing Then
                    'COM-059
                    pszErrorText = "COM-059 " & CStr(Err.Number) & " " & Err.Description
                    WriteDiagnostics()
                    Err.Clear()
                End If
                ' IsNumeric skips null WMI values. For example, two processors with an L2 of 256
                ' each give a total of 512.
                If IsNumeric(WmiPart.Properties("L2CacheSize").Value) Then pnumL2Cache = CInt(WmiPart.Properties("L2CacheSize").Value) + pnumL2Cache
                If Err.Number <> Nothing Then
                    'COM-060
                    pszErrorText = "COM-060 " & CStr(Err.Number) & " " & Err.Description
                    WriteDiagnostics()
                    Err.Clear()
                End If
                If IsNumeric(WmiPart.Properties("L3CacheSize").Value) Then pnumL3Cache = CInt(WmiPart.Properties("L3CacheSize").Value) + pnumL3Cache
                If Err.Number <> Nothing Then
                    'COM-061
                    pszErrorText = "COM-061 " & CStr(Err.Number) & " " & Err.Description
                    WriteDiagnostics()
                    Err.Clear()
                End If
                ' A non-numeric core count sets pintCores to 1, which discards any total already
                ' summed from earlier processors.
                If IsNumeric(WmiPart.Properties("NumberOfCores").Value) Then
                    pintCores = CInt(WmiPart.Properties("NumberOfCores").Value) + pintCores
                Else
                    'COM-062
                    pszErrorText = "COM-062 The number of cores is null or not supported"
                    WriteDiagnostics()
                    pintCores = 1
                    Err.Clear()
                End If
                'COM-063
                pszErrorText = "COM-063 Processor ID from WMI is " & WmiPart.Properties("ProcessorID").Value & "/" & WmiPart.Properties("UniqueID").Value & "/" & WmiPart.Properties("SerialNumber").Value
            Else
                'COM-064
                pszErrorText = "COM-064 " & CStr(Err.Number) & " " & Err.Description
                WriteDiagnostics()
                pintCPUs = 1
                Err.Clear()
            End If
        Next WmiPart
        'COM-065
        pszErrorText = "COM-065 CPU(s)    = " & CStr(pintCPUs) & " Family = " & CStr(pintFamilyID)
        WriteDiagnostics()
        pszErrorText = "COM-066 Core(s)   = " & CStr(pintCores)
        WriteDiagnostics()
        pszErrorText = "COM-067 Speed     = " & CStr(pintSpeed)
        WriteDiagnostics()
        If Err.Number <> Nothing Then
            pszErrorText = "COM-068 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Logs whether a mouse and a wheel are present, and the button count from SystemInformation.
    ''' Nothing is stored in the globals.
    ''' </summary>
    Public Sub GetMouseButtons()
        On Error Resume Next
        'COM-069
        If SystemInformation.MousePresent Then
            pszErrorText = "COM-069 Mouse present"
            WriteDiagnostics()
            If SystemInformation.MouseWheelPresent Then
                pszErrorText = "COM-070 Mouse wheel present"
            Else
                pszErrorText = "COM-071 no mouse wheel present"
            End If
            WriteDiagnostics()
            pszErrorText = "COM-072 " & SystemInformation.MouseButtons.ToString & " mouse buttons"
            WriteDiagnostics()
        Else
            pszErrorText = "COM-073 no mouse detected"
            WriteDiagnostics()
        End If
        'COM-074
        If Err.Number <> Nothing Then
            pszErrorText = "COM-074 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Turns pintFamilyID into a description from tblProcessorFamilies. A zero or negative ID
    ''' yields an empty name without touching the database.
    ''' </summary>
    Public Sub GetCPUFamily()
        On Error Resume Next
        'COM-075
        If pintFamilyID < 1 Then
            pszFamilyName = ""
            Exit Sub
        End If
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub
        pszSQL = "SELECT ch_processor_family_desc FROM tblProcessorFamilies "
        ' The ID is a Short, so it is concatenated as plain digits, for example "= 198".
        pszSQL = pszSQL & "WHERE ky_processor_family_id = " & CStr(pintFamilyID)
        Dim cmdSelect As OleDbCommand = New OleDbCommand(pszSQL, cn)
        Dim myReader As OleDbDataReader = cmdSelect.ExecuteReader
        If Err.Number <> Nothing Then
            pszErrorText = "COM-075 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            pszErrorText = "COM-075 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If myReader.HasRows Then
            myReader.Read()
            pszFamilyName = myReader.Item(0).ToString
        Else
            'COM-078
            pszErrorText = "COM-078 Processor family ID " & CStr(pintFamilyID) & " not found"
            WriteDiagnostics()
            pszErrorText = "COM-078 " & pszSQL
            WriteDiagnostics()
            ' When there is no match, the numeric ID is used as the name text so callers still get
            ' something to display.
            pszFamilyName = CStr(pintFamilyID)
        End If
        myReader.Close()
        cn.Close()
        If Err.Number <> Nothing Then
            pszErrorText = "COM-079 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Same lookup pattern as GetCPUFamily, applied to pintSKUID and tblProcessorSKUs. An empty
    ''' result sets pszSKUText to "" and an unknown ID sets it to the ID's digits.
    ''' </summary>
    Public Sub GetSKU()
        On Error Resume Next
        'COM-081
        If pintSKUID < 1 Then
            pszSKUText = ""
            Exit Sub
        End If
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub
        pszSQL = "SELECT ch_processor_SKU_desc FROM tblProcessorSKUs "
        pszSQL = pszSQL & "WHERE ky_processor_SKU_id = " & CStr(pintSKUID)
        Dim cmdSelect As OleDbCommand = New OleDbCommand(pszSQL, cn)
        Dim myReader As OleDbDataReader = cmdSelect.ExecuteReader
        If Err.Number <> Nothing Then
            pszErrorText = "COM-081 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            pszErrorText = "COM-081 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If myReader.HasRows Then
            myReader.Read()
            pszSKUText = myReader.Item(0).ToString
        Else
            'COM-082
            pszErrorText = "COM-082 Processor SKU ID " & CStr(pintSKUID) & " not found"
            WriteDiagnostics()
            pszErrorText = "COM-082 " & pszSQL
            WriteDiagnostics()
            pszSKUText = CStr(pintSKUID)
        End If
        myReader.Close()
        cn.Close()
        If Err.Number <> Nothing Then
            pszErrorText = "COM-083 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Finds the active tblUsers row whose logon equals pszLoggedUser and sets pintLoggedUserID and
    ''' pszLoggedUserRole. If there is none, it registers the user and default preferences.
    ''' pintLoggedUserID stays 0 if every path fails.
    ''' </summary>
    Public Sub GetUserID()
        On Error Resume Next
        'COM-091
        pintLoggedUserID = 0
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub
        pszSQL = "SELECT ky_user_id,cc_user_role FROM tblUsers "
        ' The row is valid only while now falls between dt_start and dt_end, so expired accounts
        ' are not matched.
        pszSQL = pszSQL & " WHERE dt_start <= #" & DateLiteral(Now()) & "# "
        pszSQL = pszSQL & "AND dt_end >= #" & DateLiteral(Now()) & "# "
        pszSQL = pszSQL & "AND ch_user_logon = ?"
        Dim cmdSelect As OleDbCommand = New OleDbCommand(pszSQL, cn)
        cmdSelect.Parameters.AddWithValue("@ch_user_logon", If(pszLoggedUser, ""))
        Dim myReader As OleDbDataReader = cmdSelect.ExecuteReader
        If Err.Number <> Nothing Then
            pszErrorText = "COM-091 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            pszErrorText = "COM-091 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If myReader.HasRows Then
            myReader.Read()
            pintLoggedUserID = CInt(myReader.Item(0).ToString)
            pszLoggedUserRole = myReader.Item(1).ToString
            myReader.Close()
            cn.Close()
        Else
            pszErrorText = "COM-092 No match for this user name"
            WriteDiagnostics()
            pszErrorText = "COM-092 " & pszSQL
            WriteDiagnostics()
            myReader.Close()
            cn.Close()
            ' The order is required: AddThisUser sets pintLoggedUserID, and AddUserPreferences
            ' inserts using that ID. Both open their own connections, which is why this one is
            ' closed first.
            AddThisUser()
            AddUserPreferences()
            ' Clearing here means the closing message always reports COM-094 with whatever ID
            ' AddThisUser produced.
            Err.Clear()
        End If
        If Err.Number <> Nothing Then
            pszErrorText = "COM-093 " & CStr(Err.Number) & " " & Err.Description
        Else
            'COM-094
            pszErrorText = "COM-094 Logged user ID = " & CStr(pintLoggedUserID)
        End If
        WriteDiagnostics()
    End Sub

    ''' <summary>
    ''' Logs the serial ports, builds a "/"-joined list of MAC addresses and of IP addresses from
    ''' WMI, and sets pszNetworkStatus from network availability in English or Spanish. PingOurURL
    ''' can later overwrite that status.
    ''' </summary>
    Public Sub GetNetworkConnections()
        On Error Resume Next
        'COM-095
        pszNetworkStatus = "?"
        Dim intPortCounter As Short
        Dim pszConnected As String
        ' The loop runs from 0 to Count − 1, so no serial ports means no iterations.
        For intPortCounter = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            pszErrorText = "COM-095 Serial Port " & My.Computer.Ports.SerialPortNames.Item(intPortCounter).ToString
            WriteDiagnostics()
        Next
        If My.Computer.Network.IsAvailable Then
            pszConnected = "C"
        Else
            pszConnected = "D"
        End If
        pszMACAddress = ""
        'COM-096
        Dim Network_Searcher As New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_NetworkAdapter")
        If Err.Number <> Nothing Then
            pszErrorText = "COM-096 WMI Searcher " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            pintCPUs = 1
            Exit Sub
        End If
        For Each WmiPart As ManagementObject In Network_Searcher.Get()
            If Err.Number = Nothing Then
                ' CStr of a null MAC gives "", so adapters without an address are skipped. For
                ' example, two addresses A and B give "A/B/" with a trailing slash.
                If Len(Trim(CStr(WmiPart.Properties("MACAddress").Value))) > 0 Then pszMACAddress = pszMACAddress & Trim(CStr(WmiPart.Properties("MACAddress").Value)) & "/"
                Err.Clear()
            Else
                'COM-097
                pszErrorText = "COM-097 " & CStr(Err.Number) & " " & Err.Description
                WriteDiagnostics()
                Err.Clear()
                ' An enumeration error abandons the rest of the routine, so the IP list and
                ' pszNetworkStatus are not updated on this call.
                Exit Sub
            End If
        Next WmiPart
        If Err.Number <> Nothing Then
            'COM-098
            pszErrorText = "COM-098 " & CStr(Err.Number) & " " & Err.Description
        Else
            pszErrorText = "COM-099 MAC address(es) = " & pszMACAddress
        End If
        WriteDiagnostics()
        pszHostName = ""
        pszIPAddress = ""
        Dim NetworkConfiguration_Searcher As New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_NetworkAdapterConfiguration")
        If Err.Number <> Nothing Then
            pszErrorText = "COM-100 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            Err.Clear()
            Exit Sub
        End If
        For Each WmiPart As ManagementObject In NetworkConfiguration_Searcher.Get()
            If Len(Trim(CStr(WmiPart.Properties("IPAddress").Value))) > 0 Then pszIPAddress = pszIPAddress & Trim(CStr(WmiPart.Properties("IPAddress").Value)) & "/"
        Next WmiPart
        ' Errors raised while reading IP properties are cleared so that only the DNS fallback and
        ' the status step can produce COM-101.
        Err.Clear()
        ' With no IP collected, the routine falls back to DNS and keeps only the first address of
        ' the local host entry.
        If Len(Trim(pszIPAddress)) < 1 Then
            pszHostName = Dns.GetHostName().ToString
            pszIPAddress = Dns.GetHostEntry(pszHostName).AddressList(0).ToString
        End If
        ' Only "EN" gets English words. Any other language code, including empty, gets the Spanish
        ' ones.
        If pszDefaultLanguage = "EN" Then
            If pszConnected = "C" Then pszNetworkStatus = "connected" Else pszNetworkStatus = "disconnected"
        Else
            If pszConnected = "C" Then pszNetworkStatus = "conectado" Else pszNetworkStatus = "desconectado"
        End If
        If Err.Number <> Nothing Then
            pszErrorText = "COM-101 " & CStr(Err.Number) & " " & Err.Description
        Else
            pszErrorText = "COM-102 IP address(es) = " & pszIPAddress
        End If
        WriteDiagnostics()
    End Sub

    ''' <summary>
    ''' Logs physical and virtual memory in megabytes, dividing bytes by 1048576 (1024 × 1024). Only
    ''' the physical figures are kept in globals. The virtual ones go only to the log.
    ''' </summary>
    Public Sub GetMemoryResources()
        On Error Resume Next
        'COM-106
        Dim lngScalar As New Long
        Dim intScalar As Integer = 1048576
        ' "/" yields a Double, which is rounded on assignment to the Integer. For example,
        ' 8589934592 bytes / 1048576 = 8192.
        pintTotalRAM = My.Computer.Info.TotalPhysicalMemory / intScalar
        pszErrorText = "COM-106 Memory Megabytes Total Physical      = " & CStr(pintTotalRAM)
        WriteDiagnostics()
        pintAvailableRAM = My.Computer.Info.AvailablePhysicalMemory / intScalar
        pszErrorText = "COM-107 Memory Megabytes Total Available     = " & CStr(pintAvailableRAM)
        WriteDiagnostics()
        lngScalar = My.Computer.Info.TotalVirtualMemory / intScalar
        pszErrorText = "COM-108 Memory Megabytes Total Virtual       = " & CStr(lngScalar)
        WriteDiagnostics()
        lngScalar = My.Computer.Info.AvailableVirtualMemory / intScalar
        pszErrorText = "COM-109 Memory Megabytes Total Virtual       = " & CStr(lngScalar)
        WriteDiagnostics()
        If Err.Number <> Nothing Then
            pszErrorText = "COM-113 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Loads the logged user's current preference row, joined to their active tblUsers row, into
    ''' the colour, locale, speech and student globals. When no row is found it inserts defaults.
    ''' pintLoggedUserID must already be set by GetUserID.
    ''' </summary>
    Public Sub GetUserPreferences()
        On Error Resume Next
        'COM-128
        pintPreferenceID = 0
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub
        pszSQL = "SELECT cc_country,cc_language,ky_preference_id,"
        pszSQL = pszSQL & "int_backcolor_red,int_backcolor_green,int_backcolor_blue,"
        pszSQL = pszSQL & "int_enabled_red,int_enabled_green,int_enabled_blue,"
        pszSQL = pszSQL & "int_disabled_red,int_disabled_green,int_disabled_blue, "
        pszSQL = pszSQL & "int_label_red,int_label_green,int_label_blue,ch_subcountry,"
        pszSQL = pszSQL & "cc_continent,int_response_days,int_speech_rate,int_speech_volume,"
        pszSQL = pszSQL & "ch_speech_voice,ky_student_id,ch_student_name FROM tblUsers,tblUserPreferences "
        pszSQL = pszSQL & "WHERE tblUsers.dt_start <= #" & DateLiteral(Now()) & "# "
        pszSQL = pszSQL & "And tblUsers.dt_end >= #" & DateLiteral(Now()) & "# "
        pszSQL = pszSQL & "And tblUserPreferences.dt_start <= #" & DateLiteral(Now()) & "# "
        pszSQL = pszSQL & "And tblUserPreferences.dt_end >= #" & DateLiteral(Now()) & "# "
        ' The two tables are joined through ky_user_id in the WHERE clause, and both rows must be
        ' inside their own date windows.
        pszSQL = pszSQL & "And tblUsers.ky_user_id = tblUserPreferences.ky_user_id "
        pszSQL = pszSQL & "And tblUsers.ky_user_id = " & CStr(pintLoggedUserID)
        Dim cmdSelect As OleDbCommand = New OleDbCommand(pszSQL, cn)
        Dim myReader As OleDbDataReader = cmdSelect.ExecuteReader
        If Err.Number <> Nothing Then
            pszErrorText = "COM-128 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            pszErrorText = "COM-128 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If myReader.HasRows Then
            myReader.Read()
            ' Columns are read by position, so the Item indexes here must stay in step with the
            ' SELECT column order above.
            pszDefaultCountry = myReader.Item(0).ToString
            pszDefaultLanguage = myReader.Item(1).ToString
            pintPreferenceID = CInt(myReader.Item(2).ToString)
            ' The colour fields are Shorts. A value out of Short range raises an error that Resume
            ' Next skips, leaving that field unchanged while the rest still load.
            pintBackColorRed = CInt(myReader.Item(3).ToString)
            pintBackColorGreen = CInt(myReader.Item(4).ToString)
            pintBackColorBlue = CInt(myReader.Item(5).ToString)
            pintEnabledRed = CInt(myReader.Item(6).ToString)
            pintEnabledGreen = CInt(myReader.Item(7).ToString)
            pintEnabledBlue = CInt(myReader.Item(8).ToString)
            pintDisabledRed = CInt(myReader.Item(9).ToString)
            pintDisabledGreen = CInt(myReader.Item(10).ToString)
            pintDisabledBlue = CInt(myReader.Item(11).ToString)
            pintLabelRed = CInt(myReader.Item(12).ToString)
            pintLabelGreen = CInt(myReader.Item(13).ToString)
            pintLabelBlue = CInt(myReader.Item(14).ToString)
            pszDefaultSubCountry = Trim(myReader.Item(15).ToString)
            pszDefaultContinent = Trim(myReader.Item(16).ToString)
            pintResponseDays = CInt(myReader.Item(17).ToString)
            pintSpeechRate = CInt(myReader.Item(18).ToString)
            pintSpeechVolume = CInt(myReader.Item(19).ToString)
            pszSpeechVoice = Trim(myReader.Item(20).ToString)
            pintStudentID = CInt(myReader.Item(21).ToString)
            pszStudentName = Trim(myReader.Item(22).ToString)
            pszErrorText = "COM-131 student ID " & CStr(pintStudentID) & " student name " & pszStudentName
            WriteDiagnostics()
        Else
            pszErrorText = "COM-132 User " & pszLoggedUser & " Not found "
            WriteDiagnostics()
            pszErrorText = "COM-132 " & pszSQL
            WriteDiagnostics()
            ' A default response period of 10 days is used when no preferences exist, matching the
            ' value AddUserPreferences inserts.
            pintResponseDays = 10
        End If
        myReader.Close()
        cn.Close()
        ' A preference ID of 0 means no row was loaded, so a default row is inserted. The globals
        ' are not reloaded here, so they keep their earlier values until the next call.
        If pintPreferenceID = 0 Then AddUserPreferences()
        If Err.Number <> Nothing Then
            pszErrorText = "COM-135 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Sets pszNetworkStatus to "connected" or "not connected" from a single ping with a 2000 ms
    ''' timeout. It overwrites whatever GetNetworkConnections stored there.
    ''' </summary>
    Public Sub PingOurURL()
        On Error Resume Next
        'COM-138
        If My.Computer.Network.Ping("www.vendorsite.example", 2000) Then
            pszNetworkStatus = "connected"
            pszErrorText = "COM-138 Pinged our URL at " & TimeOfDay()
            WriteDiagnostics()
        Else
            pszNetworkStatus = "not connected"
            pszErrorText = "COM-142 could not ping our URL at " & TimeOfDay()
            WriteDiagnostics()
        End If
        If Err.Number <> Nothing Then
            pszErrorText = "COM-145 Ping our URL " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' A date as the database reads it between # delimiters: month/day/year with the time,
    ''' whatever the regional date format.
    ''' </summary>
    Public Function DateLiteral(ByVal dtValue As Date) As String
        ' InvariantCulture keeps "/" and ":" as literal separators, and HH gives 24-hour time, so
        ' no AM/PM marker is needed.
        Return dtValue.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Rewrites pszCleanString in place, turning apostrophes into backquotes and commas into
    ''' spaces. For example, "it's, ok" becomes "it`s  ok".
    ''' </summary>
    Public Sub CleanTheString()
        On Error Resume Next
        'COM-148
        Dim pszScratchString As String = pszCleanString
        pszScratchString = Replace(pszScratchString, "'", "`")
        pszScratchString = Replace(pszScratchString, ",", " ")
        pszCleanString = pszScratchString
        If Err.Number <> Nothing Then
            pszErrorText = "COM-148 Replace in string " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Inserts an open-ended tblUsers row for pszLoggedUser with role 'ST', then reads back its key
    ''' into pintLoggedUserID. In mode "PR" it assigns a fixed ID and touches no database.
    ''' </summary>
    Private Sub AddThisUser()
        On Error Resume Next
        'COM-171
        If pszMode = "PR" Then
            pszErrorText = "COM-171 Using NameID = 35 and UserID = 25"
            WriteDiagnostics()
            pintLoggedUserID = 25
            Exit Sub
        End If
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub
        pszSQL = "INSERT INTO tblUsers (dt_start,dt_end,ch_user_logon,cc_user_role) VALUES("
        ' The end date is the far-future value, which makes the new row active from now on with no
        ' expiry.
        pszSQL = pszSQL & "#" & DateLiteral(Now()) & "#,#12/31/9999#,?,'ST')"
        Dim cmdInsert As OleDbCommand = New OleDbCommand(pszSQL, cn)
        cmdInsert.Parameters.AddWithValue("@ch_user_logon", If(pszLoggedUser, ""))
        cmdInsert.ExecuteNonQuery()
        If Err.Number <> Nothing Then
            pszErrorText = "COM-178 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            pszErrorText = "COM-178 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        'COM-180
        pszSQL = "SELECT ky_user_id FROM tblUsers "
        pszSQL = pszSQL & "WHERE ch_user_logon = ? "
        ' Re-reading by logon and the far-future end date finds the row just inserted, because the
        ' key is generated by the database.
        pszSQL = pszSQL & "AND dt_end >= #12/31/9999# "
        cmdInsert = New OleDbCommand(pszSQL, cn)
        cmdInsert.Parameters.AddWithValue("@ch_user_logon", If(pszLoggedUser, ""))
        Dim myReader As OleDbDataReader = cmdInsert.ExecuteReader
        If Err.Number <> Nothing Then
            pszErrorText = "COM-180 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            pszErrorText = "COM-180 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If myReader.HasRows Then
            myReader.Read()
            ' Only the first matching row is used. If the same logon was inserted more than once,
            ' any one of them may be returned.
            pintLoggedUserID = CInt(CLng(myReader.Item(0).ToString))
        Else
            pszErrorText = "COM-182 No match for this user name"
            WriteDiagnostics()
            pszErrorText = "COM-182 " & pszSQL
            WriteDiagnostics()
        End If
        cn.Close()
    End Sub

    ''' <summary>
    ''' Inserts one default preference row for pintLoggedUserID, which AddThisUser has to set first.
    ''' In mode "PR" it inserts nothing.
    ''' </summary>
    Private Sub AddUserPreferences()
        On Error Resume Next
        'COM-183
        If pszMode = "PR" Then
            pszErrorText = "COM-183 Using Preferences for UserID = 25"
            WriteDiagnostics()
            Exit Sub
        End If
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub
        pszSQL = "INSERT INTO tblUserPreferences (ky_user_id,dt_start,dt_end,cc_country,cc_language,"
        pszSQL = pszSQL & "int_backcolor_red,int_backcolor_green,int_backcolor_blue,"
        pszSQL = pszSQL & "int_label_red,int_label_green,int_label_blue,"
        pszSQL = pszSQL & "int_enabled_red,int_enabled_green,int_enabled_blue,"
        pszSQL = pszSQL & "ch_database_path,ch_file_path,cc_application,cc_continent,ch_subcountry,"
        pszSQL = pszSQL & "int_disabled_red,int_disabled_green,int_disabled_blue,int_response_days,"
        pszSQL = pszSQL & "int_speech_rate,int_speech_volume,ch_speech_voice,ky_student_id) "
        ' The VALUES are positional against the column list above. For example, 'US','EN' land in
        ' cc_country and cc_language, and 10 lands in int_response_days. Adding a column means
        ' adding a value at the same place.
        pszSQL = pszSQL & "VALUES(" & CStr(pintLoggedUserID) & ",#" & DateLiteral(Now()) & "#,#12/31/9999#,"
        pszSQL = pszSQL & "'US','EN',128,64,0,128,128,128,192,192,255,'none','none','HE','NA',"
        pszSQL = pszSQL & "'California',255,255,255,10,1,100,'Microsoft Mary',0)"
        Dim cmdInsert As OleDbCommand = New OleDbCommand(pszSQL, cn)
        cmdInsert.ExecuteNonQuery()
        If Err.Number <> Nothing Then
            pszErrorText = "COM-184 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            pszErrorText = "COM-184 " & pszSQL
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Loads a help text file whose name ends with pszDefaultLanguage into arrForms and
    ''' arrHelpText, reading two lines per entry: a form name, then its text. It leaves
    ''' pintFormsCount as the last filled index.
    ''' </summary>
    Public Sub OpenHelpFile()
        On Error Resume Next
        'COM-190
        Err.Clear()
        ' For example, language "EN" selects a file whose name ends in "EN.txt" in the pszFilePath
        ' folder.
        Dim pszFilePathSpec As String = pszFilePath & "\HERONUserManual" & pszDefaultLanguage & ".txt"
        pszErrorText = "COM-190 help file = " & pszFilePathSpec
        WriteDiagnostics()
        ' fs is reassigned here, so the module-level stream now refers to the help file rather
        ' than the log file.
        fs = New FileStream(pszFilePathSpec, FileMode.Open, FileAccess.Read)
        If Err.Number <> Nothing Then
            pszErrorText = "COM-191 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            Exit Sub
        End If
        'COM-192
        HelpText = New StreamReader(fs)
        If Err.Number <> Nothing Then
            pszErrorText = "COM-192 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            Exit Sub
        End If
        pintFormsCount = 0
        ' Each pass consumes two lines. With an odd line count, the last ReadLine returns Nothing,
        ' which Trim turns into "", so the final form gets empty help text.
        Do Until HelpText.EndOfStream
            ReDim Preserve arrForms(pintFormsCount)
            ReDim Preserve arrHelpText(pintFormsCount)
            Dim pszRecord As String = HelpText.ReadLine()
            arrForms(pintFormsCount) = Trim(pszRecord)
            pszRecord = HelpText.ReadLine()
            arrHelpText(pintFormsCount) = Trim(pszRecord)
            If Err.Number <> Nothing Then
                pszErrorText = "COM-193 " & CStr(Err.Number) & " " & Err.Description
                WriteDiagnostics()
                pintFormsCount = pintFormsCount - 1
                HelpText.Close()
                Exit Sub
            End If
            pintFormsCount = pintFormsCount + 1
        Loop
        ' The counter runs one past the last index when the loop ends. For example, 6 lines give 3
        ' passes and a count of 3, which becomes index 2. An empty file leaves −1.
        pintFormsCount = pintFormsCount - 1
        HelpText.Close()
        If Err.Number <> Nothing Then
            pszErrorText = "COM-194 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Logs each WMI Win32_VideoController's details and keeps the last non-empty Description in
    ''' pszGraphicsDesc, which stays "unknown" if none has one.
    ''' </summary>
    Public Sub GetVideoParameters()
        On Error Resume Next
        'COM-240
        pszGraphicsDesc = "unknown"
        Dim Video_Searcher As New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_VideoController")
        If Err.Number <> Nothing Then
            pszErrorText = "COM-240 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            Err.Clear()
            Exit Sub
        End If
        For Each WmiPart As ManagementObject In Video_Searcher.Get()
            pszErrorText = "COM-241 compatability=" & WmiPart.Properties("AdapterCompatibility").Value
            WriteDiagnostics()
            pszErrorText = "COM-242 RAM=" & WmiPart.Properties("AdapterRAM").Value & " desc=" & WmiPart.Properties("Description").Value
            ' The description test runs before the COM-242 line is written, so a failure reading
            ' it is skipped and the log line still goes out.
            If Len(Trim(CStr(WmiPart.Properties("description").Value))) > 0 Then
                pszGraphicsDesc = Trim(CStr(WmiPart.Properties("description").Value))
            End If
            WriteDiagnostics()
            pszErrorText = "COM-243 Processor=" & WmiPart.Properties("VideoProcessor").Value & " mode=" & WmiPart.Properties("VideoModeDescription").Value
            WriteDiagnostics()
            pszErrorText = "COM-244 Maximum number controlled=" & Convert.ToString(WmiPart.Properties("MaxNumberControlled").Value)
            WriteDiagnostics()
            If Err.Number <> Nothing Then
                pszErrorText = "COM-245 " & CStr(Err.Number) & " " & Err.Description
                WriteDiagnostics()
            End If
            ' Clearing per adapter stops one adapter's error from being reported again for the
            ' next.
            Err.Clear()
        Next WmiPart
        If Err.Number <> Nothing Then
            'COM-246
            pszErrorText = "COM-246 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Writes a closing line, closes the log writer, then ends the whole process with End. Forms do
    ''' not get their normal closing events.
    ''' </summary>
    Public Sub EndTheApp()
        On Error Resume Next
        'COM-400
        If pszDiagnosticsOkay = "Y" Then
            pszErrorText = "COM-400 Ending at " & Now
            WriteDiagnostics()
            ' Closing the StreamWriter flushes its buffered lines. Without this, the last lines
            ' written may never reach the file.
            DiagnosticsText.Close()
            pszDiagnosticsOkay = "N"
        End If
        End
    End Sub

End Module
