' Shows display information: the graphics adapter description, the primary screen's width and
' height, and a list of desktop monitors queried through WMI with their count. Load sizes the form
' to match frmIMSH000, and every activation recolours the controls from the shared colour globals
' and reloads all the data. Failures are absorbed by On Error Resume Next and reported through
' pszErrorText and WriteDiagnostics with H024 codes. The menu and prior controls hide this form
' and show frmIMSH000 or frmIMSH008, and a right-click opens frmIMSH025.
Option Strict Off
Imports System.Management

Public Class frmIMSH024
    Inherits System.Windows.Forms.Form

    Private Sub frmIMSH024_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        On Error Resume Next

        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0

        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon

        ' Err keeps the latest error after Resume Next, so at most one H024-00 entry is written
        ' for the whole Load.
        If Err.Number <> 0 Then
            pszErrorText = "H024-00 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub
    '** Restore some colors, load some fields **
    Private Sub frmIMSH024_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        On Error Resume Next
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        pszErrorText = "H024-01 activated at " & CStr(Now())
        WriteDiagnostics()

        ' Clearing the ListView removes its columns as well as its items, so re-adding the columns
        ' below on each activation does not duplicate them.
        lstMonitors.Clear()

        txtMessage.Text = ""

        Me.BackColor = frmIMSH000.BackColor

        txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstMonitors.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        lblGPU.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblScreenHeight.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblScreens.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblScreenWidth.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)

        txtGraphics.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtScreenHeight.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtScreens.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtScreenWidth.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        lstMonitors.Enabled = False

        ' GetVideoParameters must run first because it fills pszGraphicsDesc, which is read on the
        ' next line.
        GetVideoParameters()
        txtGraphics.Text = pszGraphicsDesc

        '----  Monitors
        'Obtain monitor data via WMI
        Dim oWMIObjects As System.Management.ManagementObjectSearcher
        Dim oWMIObject As System.Management.ManagementObject
        Dim CurrentItem As System.Windows.Forms.ListViewItem
        Dim ListOfSubItems(2) As String
        Dim intMonitorCount As Integer

        ' Creating the searcher does not run the query; it runs at Get() in the loop below, so
        ' H024-03 does not cover query failures.
        oWMIObjects = New System.Management.ManagementObjectSearcher _
        ("root\CIMV2", "SELECT * FROM Win32_DesktopMonitor")
        ' Err is not cleared after the earlier statements in this handler, so an error from any of
        ' them also lands here and skips the monitor listing.
        If Err.Number <> 0 Then
            pszErrorText = "H024-03 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            Err.Clear()

        Else


            intMonitorCount = 0
            ' Any language code other than "EN" gets the Spanish column headers.
            If pszDefaultLanguage = "EN" Then
                lstMonitors.Columns.Add("Name", 240, System.Windows.Forms.HorizontalAlignment.Left)
                lstMonitors.Columns.Add("Maker", 240, System.Windows.Forms.HorizontalAlignment.Left)
            Else
                lstMonitors.Columns.Add("Nombre", 240, System.Windows.Forms.HorizontalAlignment.Left)
                lstMonitors.Columns.Add("Fabricante", 240, System.Windows.Forms.HorizontalAlignment.Left)
            End If
            ' Only the primary screen's size is shown, while txtScreens counts every WMI monitor.
            ' The Integer-to-text assignment relies on Option Strict Off.
            txtScreenWidth.Text = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
            txtScreenHeight.Text = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height

            For Each oWMIObject In oWMIObjects.Get()
                ' The count is incremented before the row is added, so a failure on the second
                ' monitor still leaves a count of 2.
                intMonitorCount = intMonitorCount + 1
                ListOfSubItems(0) = oWMIObject.Item("Name")
                ListOfSubItems(1) = oWMIObject.Item("MonitorManufacturer")
                CurrentItem = New ListViewItem(ListOfSubItems)
                lstMonitors.Items.Add(CurrentItem)
                ' The first failure ends the loop. Err is left set, so the same error is logged
                ' again as H024-09 below.
                If Err.Number <> 0 Then
                    pszErrorText = "H024-06 " & CStr(Err.Number) & " " & Err.Description

                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText

                    Exit For
                End If
            Next

            txtScreens.Text = CStr(intMonitorCount)

            If Err.Number <> 0 Then
                pszErrorText = "H024-09 " & CStr(Err.Number) & " " & Err.Description

                WriteDiagnostics()
            End If
        End If


    End Sub

    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        ' Hiding rather than closing keeps the Closing handler, and so EndTheApp, from running.
        Me.Hide()
        frmIMSH000.Show()
    End Sub


    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click

        Call Me.Hide()
        frmIMSH008.Show()

    End Sub

    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click

        ' The text boxes act as captions and forward their clicks to the picture handlers.
        Call picMenu_Click(picMenu, New System.EventArgs())
    End Sub

    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click

        Call picPrior_Click(picPrior, New System.EventArgs())
    End Sub

    Private Sub frmIMSH024_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The incoming Cancel value is saved before EndTheApp and written back afterwards, so the
        ' close goes ahead unless it was already cancelled.
        Dim Cancel As Short = eventArgs.Cancel
        Call EndTheApp()
        eventArgs.Cancel = Cancel

    End Sub

    Private Sub frmIMSH024_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick

        On Error Resume Next

        ' Other mouse buttons are ignored.
        If e.Button = Windows.Forms.MouseButtons.Right Then 'handle right click

            ' Passes this form's name and caption so frmIMSH025 can show which screen it was
            ' opened from.
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H024-96 " & CStr(Err.Number) & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText

            End If

        End If

    End Sub

End Class
