''' <summary>
''' Shows a system and configuration summary screen and acts as a hub for moving to more detailed
''' forms. On load it takes its size and icon from frmIMSH000; each time it is activated it
''' re-colours its controls from shared colour values and refills its read-only boxes from shared
''' variables. Each clickable label hides this form and shows one other form, and the menu picture
''' or box returns to frmIMSH000. Errors are swallowed with On Error Resume Next and, where checked,
''' reported through pszErrorText and WriteDiagnostics. Closing the window ends the whole
''' application through EndTheApp.
''' </summary>
Public Class frmIMSH008

    Private Sub frmIMSH008_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failure here is ignored silently: there is no Err check, so a failed size or icon
        ' copy just leaves the designer value in place.
        On Error Resume Next
        WindowState = FormWindowState.Normal
        ' The form is placed at the screen's top-left corner and given frmIMSH000's width and
        ' height, so moving between forms looks like one window.
        Top = 0
        Left = 0
        Width = frmIMSH000.Width
        Height = frmIMSH000.Height
        Icon = frmIMSH000.Icon
    End Sub

    Private Sub frmIMSH008_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        On Error Resume Next
        ' A timestamped entry is logged on every activation, including each return from a form
        ' this one opened, not only the first display.
        pszErrorText = "H008-01 activated at = " & Now
        WriteDiagnostics()

        ' The message box is cleared first so an error shown during an earlier activation does not
        ' stay on screen.
        txtMessage.Text = ""
        ' Colours are re-applied on every activation, so any change made elsewhere to the shared
        ' colour values appears when the user comes back. There are three groups: the clickable
        ' navigation labels and txtMenu use the enabled colour, the caption labels use the label
        ' colour, and the value boxes use the disabled colour. If a component falls outside 0 to
        ' 255, Color.FromArgb throws, and under Resume Next that control keeps its previous
        ' colour.
        lblBattery.BackColor = Color.FromArgb(pintEnabledRed,
                                              pintEnabledGreen,
                                              pintEnabledBlue)
        lblDatabase.BackColor = Color.FromArgb(pintEnabledRed,
                                               pintEnabledGreen,
                                               pintEnabledBlue)
        lblDisk.BackColor = Color.FromArgb(pintEnabledRed,
                                           pintEnabledGreen,
                                           pintEnabledBlue)
        lblForms.BackColor = Color.FromArgb(pintEnabledRed,
                                            pintEnabledGreen,
                                            pintEnabledBlue)
        lblMouse.BackColor = Color.FromArgb(pintEnabledRed,
                                            pintEnabledGreen,
                                            pintEnabledBlue)
        lblNetwork.BackColor = Color.FromArgb(pintEnabledRed,
                                              pintEnabledGreen,
                                              pintEnabledBlue)
        lblTasks.BackColor = Color.FromArgb(pintEnabledRed,
                                            pintEnabledGreen,
                                            pintEnabledBlue)
        lblVersion.BackColor = Color.FromArgb(pintEnabledRed,
                                              pintEnabledGreen,
                                              pintEnabledBlue)
        lblVideo.BackColor = Color.FromArgb(pintEnabledRed,
                                            pintEnabledGreen,
                                            pintEnabledBlue)
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed,
                                           pintEnabledGreen,
                                           pintEnabledBlue)

        lblApplicationVersion.BackColor = Color.FromArgb(pintLabelRed,
                                                         pintLabelGreen,
                                                         pintLabelBlue)
        lblArchitecture.BackColor = Color.FromArgb(pintLabelRed,
                                                   pintLabelGreen,
                                                   pintLabelBlue)
        lblComputer.BackColor = Color.FromArgb(pintLabelRed,
                                               pintLabelGreen,
                                               pintLabelBlue)
        lblCores.BackColor = Color.FromArgb(pintLabelRed,
                                            pintLabelGreen,
                                            pintLabelBlue)
        lblDatabaseFile.BackColor = Color.FromArgb(pintLabelRed,
                                                   pintLabelGreen,
                                                   pintLabelBlue)
        lblDatabaseVersion.BackColor = Color.FromArgb(pintLabelRed,
                                                      pintLabelGreen,
                                                      pintLabelBlue)
        lblDate.BackColor = Color.FromArgb(pintLabelRed,
                                           pintLabelGreen,
                                           pintLabelBlue)
        lblL2Cache.BackColor = Color.FromArgb(pintLabelRed,
                                              pintLabelGreen,
                                              pintLabelBlue)
        lblL3Cache.BackColor = Color.FromArgb(pintLabelRed,
                                              pintLabelGreen,
                                              pintLabelBlue)
        lblManufacturer.BackColor = Color.FromArgb(pintLabelRed,
                                                   pintLabelGreen,
                                                   pintLabelBlue)
        lblNetworkConnected.BackColor = Color.FromArgb(pintLabelRed,
                                                       pintLabelGreen,
                                                       pintLabelBlue)
        lblOperatingSystem.BackColor = Color.FromArgb(pintLabelRed,
                                                      pintLabelGreen,
                                                      pintLabelBlue)
        lblProcessor.BackColor = Color.FromArgb(pintLabelRed,
                                                pintLabelGreen,
                                                pintLabelBlue)
        lblProcessorFamily.BackColor = Color.FromArgb(pintLabelRed,
                                                      pintLabelGreen,
                                                      pintLabelBlue)
        lblProcessors.BackColor = Color.FromArgb(pintLabelRed,
                                                 pintLabelGreen,
                                                 pintLabelBlue)
        lblSpeed.BackColor = Color.FromArgb(pintLabelRed,
                                            pintLabelGreen,
                                            pintLabelBlue)
        lblUser.BackColor = Color.FromArgb(pintLabelRed,
                                           pintLabelGreen,
                                           pintLabelBlue)

        txtApplicationVersion.BackColor = Color.FromArgb(pintDisabledRed,
                                                         pintDisabledGreen,
                                                         pintDisabledBlue)
        txtArchitecture.BackColor = Color.FromArgb(pintDisabledRed,
                                                   pintDisabledGreen,
                                                   pintDisabledBlue)
        txtComputer.BackColor = Color.FromArgb(pintDisabledRed,
                                               pintDisabledGreen,
                                               pintDisabledBlue)
        txtCores.BackColor = Color.FromArgb(pintDisabledRed,
                                            pintDisabledGreen,
                                            pintDisabledBlue)
        txtDatabaseFile.BackColor = Color.FromArgb(pintDisabledRed,
                                                   pintDisabledGreen,
                                                   pintDisabledBlue)
        txtDatabaseVersion.BackColor = Color.FromArgb(pintDisabledRed,
                                                      pintDisabledGreen,
                                                      pintDisabledBlue)
        txtDate.BackColor = Color.FromArgb(pintDisabledRed,
                                           pintDisabledGreen,
                                           pintDisabledBlue)
        txtL2Cache.BackColor = Color.FromArgb(pintDisabledRed,
                                              pintDisabledGreen,
                                              pintDisabledBlue)
        txtL3Cache.BackColor = Color.FromArgb(pintDisabledRed,
                                              pintDisabledGreen,
                                              pintDisabledBlue)
        txtManufacturer.BackColor = Color.FromArgb(pintDisabledRed,
                                                   pintDisabledGreen,
                                                   pintDisabledBlue)
        txtMessage.BackColor = Color.FromArgb(pintDisabledRed,
                                              pintDisabledGreen,
                                              pintDisabledBlue)
        txtNetwork.BackColor = Color.FromArgb(pintDisabledRed,
                                              pintDisabledGreen,
                                              pintDisabledBlue)
        txtOperatingSystem.BackColor = Color.FromArgb(pintDisabledRed,
                                                      pintDisabledGreen,
                                                      pintDisabledBlue)
        txtProcessor.BackColor = Color.FromArgb(pintDisabledRed,
                                                pintDisabledGreen,
                                                pintDisabledBlue)
        txtProcessorFamily.BackColor = Color.FromArgb(pintDisabledRed,
                                                      pintDisabledGreen,
                                                      pintDisabledBlue)
        txtProcessors.BackColor = Color.FromArgb(pintDisabledRed,
                                                 pintDisabledGreen,
                                                 pintDisabledBlue)
        txtSpeed.BackColor = Color.FromArgb(pintDisabledRed,
                                            pintDisabledGreen,
                                            pintDisabledBlue)
        txtUser.BackColor = Color.FromArgb(pintDisabledRed,
                                           pintDisabledGreen,
                                           pintDisabledBlue)
        ' The background follows frmIMSH000, so the shared colour values only affect the
        ' individual controls.
        BackColor = frmIMSH000.BackColor
        txtApplicationVersion.Text = pszVersion
        ' Numeric shared values are put into Text through Visual Basic's implicit conversion to
        ' String.
        txtL2Cache.Text = pnumL2Cache
        txtL3Cache.Text = pnumL3Cache
        txtComputer.Text = pszComputerName
        txtCores.Text = pintCores
        txtDatabaseFile.Text = pszDatabaseFilename
        txtDatabaseVersion.Text = pszDatabaseVersion
        txtDate.Text = pszDatabaseDate
        txtManufacturer.Text = pszCPUVendor
        ' Shows "Y" if the framework reports any network connection as available, otherwise "N".
        ' Nothing more about the connection is shown.
        If My.Computer.Network.IsAvailable Then
            txtNetwork.Text = "Y"
        Else
            txtNetwork.Text = "N"
        End If
        txtOperatingSystem.Text = pszOperatingSystem
        txtArchitecture.Text = pszOSArchitecture
        txtProcessor.Text = pszProcessorIDs
        txtProcessors.Text = pintCPUs
        txtProcessorFamily.Text = pszFamilyName
        ' Division with / always gives a Double, so a stored value of 2400 appears as 2.4 and 2450
        ' as 2.45.
        txtSpeed.Text = pintSpeed / 1000
        txtUser.Text = pszLoggedUser
        ' Err keeps the most recent error raised anywhere in this handler since Resume Next took
        ' effect, so one error is shown and logged even if several controls failed. Earlier
        ' failures cannot be told apart from it.
        If Err.Number Then
            pszErrorText = "H008-03 " & Err.Number & " " & Err.Description
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
        End If
    End Sub

    Private Sub lblBattery_Click(sender As Object, e As EventArgs) Handles lblBattery.Click
        ' Hide, rather than Close, keeps this instance alive and avoids the Closing handler, which
        ' would end the application. The same pattern is used by every navigation handler below.
        Me.Hide()
        frmIMSH019.Show()
    End Sub

    Private Sub lblDatabase_Click(sender As Object, e As EventArgs) Handles lblDatabase.Click
        Me.Hide()
        frmIMSH020.Show()
    End Sub

    Private Sub lblDisk_Click(sender As Object, e As EventArgs) Handles lblDisk.Click
        Me.Hide()
        frmIMSH021.Show()
    End Sub

    Private Sub lblForms_Click(sender As Object, e As EventArgs) Handles lblForms.Click
        Me.Hide()
        frmIMSH026.Show()
    End Sub

    Private Sub lblMouse_Click(sender As Object, e As EventArgs) Handles lblMouse.Click
        Me.Hide()
        frmIMSH022.Show()
    End Sub

    Private Sub lblNetwork_Click(sender As Object, e As EventArgs) Handles lblNetwork.Click
        Me.Hide()
        frmIMSH006.Show()
    End Sub

    Private Sub lblTasks_Click(sender As Object, e As EventArgs) Handles lblTasks.Click
        Me.Hide()
        frmIMSH023.Show()
    End Sub

    Private Sub lblVersion_Click(sender As Object, e As EventArgs) Handles lblVersion.Click
        Me.Hide()
        frmIMSH058.Show()
    End Sub

    Private Sub lblVideo_Click(sender As Object, e As EventArgs) Handles lblVideo.Click
        Me.Hide()
        frmIMSH024.Show()
    End Sub

    Private Sub txtMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles txtMenu.Click
        ' The text box forwards to the picture's handler so that both controls share one
        ' return-to-menu path; a change to that path needs making only in picMenu_Click.
        picMenu_Click(picMenu, New EventArgs())
    End Sub

    Private Sub picMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles picMenu.Click
        ' Returning to frmIMSH000 also only hides this form, so the next time it is shown,
        ' Activated runs again and refreshes every value.
        Me.Hide()
        frmIMSH000.Show()
    End Sub
    Private Sub frmIMSH008_Closing(eventSender As Object, eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The cancel flag is read before EndTheApp and written back afterward. False becomes 0 and
        ' back to False, and True becomes -1 and back to True, so the flag leaves this handler
        ' with the value it had on entry.
        Dim Cancel As Short = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub frmIMSH008_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        On Error Resume Next
        ' Only a right-click on the form's own surface, not on its child controls, opens
        ' frmIMSH025. The form's Name and caption are written into that form's txtFrom first, so
        ' it knows which screen it was opened from.
        If (e.Button = Windows.Forms.MouseButtons.Right) Then
            frmIMSH025.txtFrom.Text = Name & " " & Text.ToString
            frmIMSH025.Show()
            ' The error check sits inside the right-click branch, so a failure while filling
            ' txtFrom or showing frmIMSH025 is logged with its own code, H008-96, and is not shown
            ' in txtMessage.
            If Err.Number Then
                pszErrorText = "H008-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub
End Class
