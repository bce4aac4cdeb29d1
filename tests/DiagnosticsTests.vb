Imports System.Net.NetworkInformation

''' <summary>Section (d): the diagnostics summary and the screens it opens, versions and help.</summary>
Public Class DiagnosticsTests
    Inherits ScreenTests

    ''' <summary>
    ''' Clicks the diagnostics button on the menu, then one of the summary's links, and returns the
    ''' only visible form. Single throws unless exactly one form is visible, so each detail screen
    ''' must leave the menu and the summary hidden when it opens.
    ''' </summary>
    Private Shared Function OpenDetail(lblLink As Func(Of Control)) As Form
        ClickOn(Run(Function() Forms.frmIMSH000.cmdDiagnostics))
        ClickOn(Run(lblLink))
        Return Run(Function() Application.OpenForms.Cast(Of Form).Single(Function(frmOpen) frmOpen.Visible))
    End Function

    <Fact>
    Public Sub SummaryShowsThisMachineAndTheDatabase()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdDiagnostics))
        Dim frm = Run(Function() Forms.frmIMSH008)
        ' The expected manufacturer is the text after the colon on the first vendor_id line of
        ' /proc/cpuinfo. First throws when no line starts with vendor_id, so this test needs a
        ' processor whose cpuinfo has that field.
        Dim pszVendor = File.ReadAllLines("/proc/cpuinfo").First(Function(line) line.StartsWith("vendor_id")).Split(":"c)(1).Trim()
        Assert.Equal(pszVendor, TextOf(frm.txtManufacturer))
        Assert.True(CInt(TextOf(frm.txtCores)) >= 1)
        Assert.True(CDbl(TextOf(frm.txtSpeed)) > 0)
        ' The family box must hold the description stored for the family id the program chose, and
        ' must not read Unknown, so the processor has to be matched to a real row of
        ' tblProcessorFamilies.
        Assert.Equal(Rows("SELECT ch_processor_family_desc FROM tblProcessorFamilies WHERE ky_processor_family_id = ?", Heron.modCommon.pintFamilyID).Single(), TextOf(frm.txtProcessorFamily))
        Assert.NotEqual("Unknown", TextOf(frm.txtProcessorFamily))
        Assert.Equal("Erodios.mdb", TextOf(frm.txtDatabaseFile))
        Assert.Equal(Heron.modCommon.pszDatabaseVersion, TextOf(frm.txtDatabaseVersion))
        Assert.Equal(Environment.UserName, TextOf(frm.txtUser))
    End Sub

    <Fact>
    Public Sub NetworkListsAdaptersConnectionsAndHost()
        Dim frm = DirectCast(OpenDetail(Function() Forms.frmIMSH008.lblNetwork), Heron.frmIMSH006)
        For Each nicAdapter In NetworkInterface.GetAllNetworkInterfaces()
            ' Every adapter the runtime reports needs a line that begins with its name followed by
            ' " Type ".
            Assert.Contains(Lines(frm.lstConnections), Function(line) line.StartsWith(nicAdapter.Name & " Type "))
        Next
        Assert.NotEmpty(Lines(frm.lstTCP))
        Assert.Equal(Net.Dns.GetHostName(), TextOf(frm.txtLocalHost))
        Assert.NotEqual("", TextOf(frm.txtIPAddresses))
    End Sub

    ''' <summary>What the program writes to its diagnostics log while a step runs.</summary>
    Private Shared Function LoggedDuring(sStep As Action) As String
        ' Swaps the program's diagnostics writer for one over a memory stream, runs the step, then
        ' flushes it and puts the original writer back. Without the flush, text still buffered in
        ' the StreamWriter would never reach msLog, and the returned string could be empty.
        Dim swFile = Run(Function() Heron.modCommon.DiagnosticsText)
        Dim msLog As New MemoryStream()
        Run(Sub() Heron.modCommon.DiagnosticsText = New StreamWriter(msLog))
        sStep()
        Run(Sub()
                Heron.modCommon.DiagnosticsText.Flush()
                Heron.modCommon.DiagnosticsText = swFile
            End Sub)
        Return Text.Encoding.UTF8.GetString(msLog.ToArray())
    End Function

    <Fact>
    Public Sub BatteryShowsNoneOnThisMachineInBothColumns()
        Dim frm As Heron.frmIMSH019 = Nothing
        ' frm is assigned inside the logged step so that the form opened while logging can still
        ' be checked afterwards.
        Dim pszLogged = LoggedDuring(Sub() frm = DirectCast(OpenDetail(Function() Forms.frmIMSH008.lblBattery), Heron.frmIMSH019))
        Assert.Equal("0", TextOf(frm.txtBatteries))
        Assert.Equal("none", TextOf(frm.txtBatteryStatus))
        Assert.Equal("No Battery Status|-1 seconds|100", TextOf(frm.txtChargeStatus) & "|" & TextOf(frm.txtFullLifetime) & "|" & TextOf(frm.txtLifePercent))
        Const pszSupplies = "/sys/class/power_supply"
        Dim arrOnline = If(Directory.Exists(pszSupplies), Directory.GetDirectories(pszSupplies), {}).
            Select(Function(pszSupply) File.Exists(pszSupply & "/online") AndAlso File.ReadAllText(pszSupply & "/online").Trim() = "1").ToArray()
        Assert.Equal(If(arrOnline.Length = 0, "unknown", If(arrOnline.Contains(True), "Online", "Offline")), TextOf(frm.txtPowerLineStatus))
        Assert.Contains("H019-01", pszLogged)
        Assert.DoesNotContain("H019-36", pszLogged)
    End Sub

    <Fact>
    Public Sub DatabaseTableShowsRowCountAndFormsThatUseIt()
        Dim frm = DirectCast(OpenDetail(Function() Forms.frmIMSH008.lblDatabase), Heron.frmIMSH020)
        ' Tables named sqlite_ something are left out, so the expected total counts only the
        ' program's own tables.
        Assert.Equal(Rows("SELECT name FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite_%'").Count.ToString(), TextOf(frm.txtTotalTables))
        Pick(frm.lstTables, "tblColors")
        Assert.Equal(Rows("SELECT COUNT(*) FROM tblColors").Single(), TextOf(frm.txtRows))
        Assert.Equal({"frmIMSH007", "frmIMSH017"}, Lines(frm.lstForms).Select(Function(line) line.Split(" "c)(0)))
    End Sub

    <Fact>
    Public Sub DatabaseRunsTypedSqlAndRefusesBlank()
        Dim frm = DirectCast(OpenDetail(Function() Forms.frmIMSH008.lblDatabase), Heron.frmIMSH020)
        TypeInto(frm.txtText, "ALTER TABLE tblProcessorSKUs ADD COLUMN ch_note VARCHAR(20)")
        ClickOn(frm.txtAlter)
        Assert.StartsWith("H020-27", TextOf(frm.txtMessage))
        Assert.Contains("ch_note", Rows("SELECT name FROM pragma_table_info('tblProcessorSKUs')"))
        TypeInto(frm.txtText, "")
        ClickOn(frm.txtAlter)
        Assert.StartsWith("H020-23", TextOf(frm.txtMessage))
    End Sub

    <Fact>
    Public Sub DatabaseListsIndexesToTheLog()
        Dim frm = DirectCast(OpenDetail(Function() Forms.frmIMSH008.lblDatabase), Heron.frmIMSH020)
        ClickOn(frm.txtIndexes)
        Assert.StartsWith("H020-42", TextOf(frm.txtMessage))
    End Sub

    <Fact>
    Public Sub DatabaseDocumentListsEachTableAndItsColumns()
        Dim frm = DirectCast(OpenDetail(Function() Forms.frmIMSH008.lblDatabase), Heron.frmIMSH020)
        ' Deleting the documentation file first makes the checks below read the file written by
        ' this click, not one left by an earlier run.
        File.Delete(Path.Combine(Heron.modCommon.pszFilePath, "DatabaseDocumentation.txt"))
        ClickOn(frm.txtDocument)
        Assert.StartsWith("H020-63", TextOf(frm.txtMessage))
        Dim lstDocument = File.ReadAllLines(Path.Combine(Heron.modCommon.pszFilePath, "DatabaseDocumentation.txt")).Select(Function(line) line.Trim()).ToList()
        Assert.Contains("tblEvents", lstDocument)
        Assert.Contains("dt_start Datetime", lstDocument)
        Assert.Contains("ky_event_id Long integer", lstDocument)
        Assert.Contains("ch_notes_text Character; Max length = 255", lstDocument)
    End Sub

    <Fact>
    Public Sub DisksListThisMachinesDrives()
        Dim frm = DirectCast(OpenDetail(Function() Forms.frmIMSH008.lblDisk), Heron.frmIMSH021)
        ' The list must hold an entry that starts with the root mount "/" marked Fixed, and no
        ' H021 message may be shown.
        Assert.Contains(Lines(frm.lstValues), Function(line) line.StartsWith("/|Fixed|"))
        Assert.DoesNotContain("H021", TextOf(frm.txtMessage))
    End Sub

    <Fact>
    Public Sub MouseShowsItsSettings()
        Dim frm = DirectCast(OpenDetail(Function() Forms.frmIMSH008.lblMouse), Heron.frmIMSH022)
        Assert.Equal("Y", TextOf(frm.txtMousePresent))
        Assert.Equal(SystemInformation.MouseButtons.ToString(), TextOf(frm.txtMouseButtons))
    End Sub

    <Fact>
    Public Sub TasksShowMemoryAndProcessor()
        Dim frm = DirectCast(OpenDetail(Function() Forms.frmIMSH008.lblTasks), Heron.frmIMSH023)
        ' Finds the text box on a label's row: same Top, left edge at or past the label's right
        ' edge, nearest first. For a label ending at x 90, a box at left 100 wins over one at 200,
        ' and boxes on other rows are ignored.
        Dim txtBeside = Function(lblRow As Label) Run(Function() frm.Controls.OfType(Of TextBox).Where(Function(txtBox) txtBox.Top = lblRow.Top AndAlso txtBox.Left >= lblRow.Right).OrderBy(Function(txtBox) txtBox.Left).First())
        Dim intTotal = CInt(TextOf(txtBeside(frm.lblMemory)))
        ' Memory is compared in mebibytes: 8,589,934,592 bytes divided by 1,048,576 gives 8192,
        ' and CInt rounds any fraction.
        Assert.Equal(CInt(New Devices.ComputerInfo().TotalPhysicalMemory / 1048576), intTotal)
        Assert.True(CInt(TextOf(txtBeside(frm.lblAvailable))) <= intTotal)
        Assert.Equal(TextOf(Run(Function() Forms.frmIMSH008.txtCores)), TextOf(frm.txtCores))
        Assert.Equal(Lines(frm.lstTasks).Count.ToString(), TextOf(frm.txtTasks))
        ' The description comes from PROCESSOR_IDENTIFIER as SetProcessorIdentifier fills it. The
        ' pattern accepts both its x86 form, with Stepping and a vendor, and its Arm form, with
        ' "(64-bit)", a hex model and Revision.
        Assert.Equal(Environment.GetEnvironmentVariable("PROCESSOR_IDENTIFIER"), TextOf(frm.txtProcessorDesc))
        Assert.Matches("^\S+( \(64-bit\))? Family \d+ Model \w+ (Stepping|Revision) \w+, \S+$", TextOf(frm.txtProcessorDesc))
    End Sub

    <Fact>
    Public Sub VideoShowsTheScreensAndMenuReturns()
        Dim frm = DirectCast(OpenDetail(Function() Forms.frmIMSH008.lblVideo), Heron.frmIMSH024)
        Assert.Equal(Screen.PrimaryScreen.Bounds.Width.ToString(), TextOf(frm.txtScreenWidth))
        Assert.Equal(Screen.AllScreens.Length.ToString(), TextOf(frm.txtScreens))
        ClickOn(frm.txtMenu)
        Assert.Equal({"frmIMSH000"}, VisibleScreens())
    End Sub

    <Fact>
    Public Sub FormsRefreshRecountsAndLoadFillsTheCodeMap()
        Dim frm = DirectCast(OpenDetail(Function() Forms.frmIMSH008.lblForms), Heron.frmIMSH026)
        ClickOn(frm.txtRefresh)
        Assert.StartsWith("H026-30", TextOf(frm.txtMessage))
        Assert.Contains(Lines(frm.lstValues), Function(line) line.StartsWith("frmIMSH000|"))
        ' The source folder setting uses backslashes, so they are turned into this platform's
        ' separator before the file is read. tblForms must then record that file's exact line
        ' count.
        Dim intSourceLines = File.ReadAllLines(Path.Combine(Heron.modCommon.pszFilePath, Heron.My.Settings.FormsSourceFolder.Replace("\"c, Path.DirectorySeparatorChar), "frmIMSH026.vb")).Length
        Assert.Equal(CStr(intSourceLines), Rows("SELECT int_lines FROM tblForms WHERE ch_form_number = 'frmIMSH026'").Single())
        ' Load adds one row per line of FormCommonCodes.txt: with 100 rows before and a 40-line
        ' file, the message reads "H026-45 40 records loaded" and 140 rows follow.
        Dim intBefore = CInt(Rows("SELECT COUNT(*) FROM tblFormsCommonCodes").Single())
        ClickOn(frm.txtLoad)
        Dim intLines = File.ReadAllLines(Path.Combine(Heron.modCommon.pszFilePath, "Misc", "FormCommonCodes.txt")).Length
        Assert.Equal("H026-45 " & intLines & " records loaded", TextOf(frm.txtMessage).Trim())
        Assert.Equal(intBefore + intLines, CInt(Rows("SELECT COUNT(*) FROM tblFormsCommonCodes").Single()))
        ClickOn(frm.txtCodes)
        Dim frmCodes = Run(Function() Forms.frmIMSH027)
        Pick(frmCodes.lstCommonCodeTypes, "Gene types")
        Assert.Contains(Lines(frmCodes.lstFormsWhereUsed), Function(line) line.Contains("056"))
    End Sub

    <Fact>
    Public Sub VersionIsBumpedTwiceAndNeedsComments()
        Dim frm = DirectCast(OpenDetail(Function() Forms.frmIMSH008.lblVersion), Heron.frmIMSH058)
        ' Reads the one open PR version row; Single throws if there is none or more than one.
        Dim pszOpen = Function() Rows("SELECT ch_version_desc FROM tblVersions WHERE cc_mode = 'PR' AND dt_end = '9999-12-31 00:00:00'").Single()
        Dim arrBefore = pszOpen().Split("."c)
        For Each pszComment In {"first bump", "second bump"}
            TypeInto(frm.txtComments, pszComment)
            ClickOn(frm.txtUpdate)
            Assert.StartsWith("H058-72", TextOf(frm.txtMessage))
        Next
        Dim arrAfter = pszOpen().Split("."c)
        ' Each version is weighed as the first part times 100, the second times 10, plus the
        ' third, so two bumps must add exactly 2: 1.2.3 (123) must become 125, and a carry such as
        ' 1.2.9 to 1.3.1 (129 to 131) also passes.
        Assert.Equal((CInt(arrBefore(0)) * 100 + CInt(arrBefore(1)) * 10 + CInt(arrBefore(2)) + 2), CInt(arrAfter(0)) * 100 + CInt(arrAfter(1)) * 10 + CInt(arrAfter(2)))
        TypeInto(frm.txtComments, "")
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H058-60", TextOf(frm.txtMessage))
    End Sub

    <Fact>
    Public Sub RightClickShowsTheScreensOwnHelp()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdDiagnostics))
        RightClick(Run(Function() Forms.frmIMSH008))
        Dim lstHelp = File.ReadAllLines(Path.Combine(Heron.modCommon.pszFilePath, "HERONUserManualEN.txt"))
        ' The help screen must show the manual line at index 17, the file's eighteenth line. It is
        ' then closed so it does not stay visible for later steps.
        Assert.Equal(lstHelp(17), TextOf(Run(Function() Forms.frmIMSH025.txtHelp)))
        Run(Sub() Forms.frmIMSH025.Close())
    End Sub
End Class
