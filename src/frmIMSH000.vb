''' <summary>
''' Main menu. Its Load runs the start-up once: the shared paths and mode, the diagnostics file, the
''' machine, database, user and preference values, and the help file. Every other screen takes its
''' size, icon and back colour from this form and returns here through its Menu link.
''' </summary>
Public Class frmIMSH000

    ''' <summary>
    ''' The steps run in a fixed order. OpenDiagnosticsFile comes before the first WriteDiagnostics,
    ''' and the back colour at the end uses values that GetUserPreferences fills. Because On Error
    ''' Resume Next lets every step run, there is only one check, at the end. It writes a single
    ''' H000-03 line carrying whatever error number Err still holds after all the steps. That line
    ''' does not say which step failed.
    ''' </summary>
    Private Sub frmIMSH000_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A failing step is skipped and the rest of the start-up still runs.
        On Error Resume Next
        ' The menu opens at the screen's top-left corner in normal state, so it is neither
        ' minimised nor maximised.
        Me.WindowState = FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        ' The data files and the database sit in the folder that holds Heron.exe.
        pszFilePath = My.Application.Info.DirectoryPath
        pszMode = "PR"
        pszVersion = My.Application.Info.Version.ToString
        pszCopyright = My.Application.Info.Copyright
        pszInitialized = "N"
        ' The file is opened before the first WriteDiagnostics so that the H000-01 load message
        ' has a file to go into.
        OpenDiagnosticsFile()
        ' Now is joined to the text in the current culture's date format, so the diagnostics line
        ' looks different on machines with different regional settings.
        pszErrorText = "H000-01 loaded at " & Now
        WriteDiagnostics()
        GetUserName()
        GetComputerName()
        GetOperatingSystem()
        GetVideoConfiguration()
        GetMouseButtons()
        GetPowerStatus()
        SetProcessorIdentifier()
        GetProcessingResources()
        GetDatabaseVersion()
        GetCPUFamily()
        ' GetUserPreferences needs pintLoggedUserID from GetUserID, and OpenHelpFile the language.
        GetUserID()
        GetUserPreferences()
        OpenHelpFile()
        ' Color.FromArgb throws ArgumentException if any preference component lies outside 0 to
        ' 255. With Resume Next, that leaves the default back colour and produces the H000-03 line
        ' instead of stopping Load.
        Me.BackColor = Color.FromArgb(pintBackColorRed, pintBackColorGreen, pintBackColorBlue)
        If Err.Number <> 0 Then
            pszErrorText = "H000-03 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Activated fires each time the menu is shown again, so colours changed on another screen
    ''' show here too.
    ''' </summary>
    Private Sub frmIMSH000_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Unlike Load, this runs on every return from another screen. It must therefore only
        ' repaint and clear, never repeat the start-up.
        On Error Resume Next
        Me.WindowState = FormWindowState.Normal
        ' The message box is cleared so that an error shown on an earlier visit does not stay on
        ' screen. It is filled again only if this activation fails.
        txtMessage.Text = ""
        pszErrorText = "H000-06 activated at " & Now
        WriteDiagnostics()
        Me.BackColor = Color.FromArgb(pintBackColorRed, pintBackColorGreen, pintBackColorBlue)
        ' Me.Controls holds only the form's direct children, so a button placed inside a panel or
        ' group box would keep its old colour.
        For Each ctlMenu As Control In Me.Controls
            If TypeOf ctlMenu Is Button Then ctlMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        Next
        ' txtMessage is not a Button, so the loop skips it. It takes the separate disabled colour
        ' set here.
        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        If Err.Number <> 0 Then
            pszErrorText = "H000-09 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            ' Besides going to the diagnostics file, the error text is shown to the user in the
            ' cleared message box.
            txtMessage.Text = pszErrorText
        End If
    End Sub

    Private Sub cmdShopping_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdShopping.Click
        ' The menu is hidden rather than closed, because closing it runs EndTheApp. Each target is
        ' a Visual Basic default form instance, so the same form object is shown again on later
        ' clicks.
        Me.Hide()
        frmIMSH001.Show()
    End Sub

    Private Sub cmdNutrients_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNutrients.Click
        Me.Hide()
        frmIMSH005.Show()
    End Sub

    Private Sub cmdColors_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdColors.Click
        Me.Hide()
        frmIMSH007.Show()
    End Sub

    Private Sub cmdDiagnostics_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDiagnostics.Click
        Me.Hide()
        frmIMSH008.Show()
    End Sub

    Private Sub cmdLanguage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLanguage.Click
        Me.Hide()
        frmIMSH009.Show()
    End Sub

    Private Sub cmdUsers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUsers.Click
        Me.Hide()
        frmIMSH010.Show()
    End Sub

    Private Sub cmdAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAbout.Click
        Me.Hide()
        frmIMSH011.Show()
    End Sub

    Private Sub cmdContact_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdContact.Click
        Me.Hide()
        frmIMSH012.Show()
    End Sub

    Private Sub cmdStore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStore.Click
        Me.Hide()
        frmIMSH013.Show()
    End Sub

    Private Sub cmdPrepare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrepare.Click
        Me.Hide()
        frmIMSH014.Show()
    End Sub

    Private Sub cmdCook_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCook.Click
        Me.Hide()
        frmIMSH015.Show()
    End Sub

    Private Sub cmdConsume_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdConsume.Click
        Me.Hide()
        frmIMSH016.Show()
    End Sub

    Private Sub cmdCountries_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCountries.Click
        Me.Hide()
        frmIMSH018.Show()
    End Sub

    Private Sub cmdLogReactions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLogReactions.Click
        Me.Hide()
        frmIMSH028.Show()
    End Sub

    Private Sub cmdCommonCodes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCommonCodes.Click
        Me.Hide()
        frmIMSH029.Show()
    End Sub

    Private Sub cmdLocations_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLocations.Click
        Me.Hide()
        frmIMSH030.Show()
    End Sub

    Private Sub cmdGenetics_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGenetics.Click
        Me.Hide()
        frmIMSH033.Show()
    End Sub

    Private Sub cmdGlycemicIndex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGlycemicIndex.Click
        Me.Hide()
        frmIMSH044.Show()
    End Sub

    Private Sub cmdQuickDiary_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdQuickDiary.Click
        Me.Hide()
        frmIMSH046.Show()
    End Sub

    Private Sub cmdMissingDates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMissingDates.Click
        Me.Hide()
        frmIMSH047.Show()
    End Sub

    Private Sub cmdSummary_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSummary.Click
        Me.Hide()
        frmIMSH048.Show()
    End Sub

    Private Sub cmdStudentPain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStudentPain.Click
        Me.Hide()
        ' frmIMSH049 shows the student that its caller hands over.
        frmIMSH049.txtStudentID.Text = CStr(pintStudentID)
        frmIMSH049.txtStudentName.Text = pszStudentName
        frmIMSH049.Show()
    End Sub

    Private Sub cmdPreferences_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPreferences.Click
        Me.Hide()
        frmIMSH054.Show()
    End Sub

    Private Sub cmdPackingLists_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPackingLists.Click
        Me.Hide()
        frmIMSH059.Show()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        EndTheApp()
    End Sub

    Private Sub frmIMSH000_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closing the menu ends the whole application, as on every other screen.
        Dim Cancel As Integer = e.Cancel
        EndTheApp()
        e.Cancel = Cancel
    End Sub

    Private Sub frmIMSH000_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseClick
        On Error Resume Next
        If e.Button = MouseButtons.Right Then
            ' A right-click on the form background opens the help for this screen.
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text
            frmIMSH025.Show()
            ' Errors are checked only inside the right-click branch, so an H000-96 line is written
            ' only after a failed attempt to open help.
            If Err.Number <> 0 Then
                pszErrorText = "H000-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub
End Class
