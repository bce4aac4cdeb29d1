' Shows a snapshot of memory, processor and windowed-task figures, and lets the user step back to
' the main form or the prior form. Load sizes the form, and every Activated event restyles it from
' shared colour variables and refreshes all figures, so returning to the form shows current data.
' Each handler runs under On Error Resume Next: a failing statement is skipped, and the error is
' written once, at the end, through pszErrorText and WriteDiagnostics with a prefix such as
' H023-00.
Imports System.ComponentModel
Public Class frmIMSH023

    Private Sub frmIMSH023_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        ' Copying FRMIMSH000's position, size and icon makes switching between the two forms look
        ' like a single window.
        Me.Width = FRMIMSH000.Width
        Me.Height = FRMIMSH000.Height
        Me.Icon = FRMIMSH000.Icon
        txtMessage.Text = ""
        ' A nonzero Err.Number converts to True, and Err keeps only the latest error, so earlier
        ' failures in this method go unreported.
        If (Err.Number) Then
            pszErrorText = "H023-00 " & (CStr(Err.Number) & Chr(32) & Err.Description)
            WriteDiagnostics()
        End If
    End Sub

    Private Sub frmIMSH023_Activated(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Me.Activated
        Dim intCounter As Short
        Dim intTasks As Short
        Dim objProcess As System.Diagnostics.Process
        Dim objProcesses() As System.Diagnostics.Process

        On Error Resume Next
        WindowState = System.Windows.Forms.FormWindowState.Normal
        ' This trace line is written before any other work, so every activation is logged even if
        ' a later step fails.
        pszErrorText = "H023-01 activated at  " & (CStr(Now))
        WriteDiagnostics()
        ' Set the form and control attributes
        Me.BackColor = FRMIMSH000.BackColor
        ' Labels, clickable navigation text boxes and read-only display boxes each take their own
        ' colour set, all from shared variables.
        lblAvailable.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblCores.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblCPUs.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblMemory.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblSpeed.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblTasks.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstTasks.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtAvailable.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtCores.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtCPUs.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMemory.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtProcessorDesc.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtSpeed.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtTasks.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMessage.Text = ""
        ' GetMemoryResources is called first, and the shared figures shown below are read right
        ' after it.
        GetMemoryResources()
        txtMemory.Text = CStr(pintTotalRAM)
        txtAvailable.Text = CStr(pintAvailableRAM)
        txtProcessorDesc.Text = pszProcessorDesc
        txtSpeed.Text = CStr(pintSpeed)
        txtCores.Text = CStr(pintCores)
        txtCPUs.Text = CStr(pintCPUs)
        ' The list is cleared because this runs on every activation and would otherwise gather
        ' duplicates.
        lstTasks.Items.Clear()
        intTasks = 0
        objProcesses = Process.GetProcesses()
        intCounter = 0
        ' The index runs from 0 to Length - 1, so an empty process array skips the loop and shows
        ' 0 tasks.
        Do While intCounter <= (objProcesses.Length - 1)
            objProcess = objProcesses(intCounter)
            ' Only processes with a main window count; for example, 120 processes of which 7 own
            ' windows give 7 entries and a count of 7.
            If (objProcess.MainWindowHandle <> IntPtr.Zero) Then
                lstTasks.Items.Add(objProcess.ProcessName)
                intTasks = intTasks + 1
            End If
            intCounter = intCounter + 1
        Loop
        txtTasks.Text = CStr(intTasks)
        If (Err.Number) Then
            pszErrorText = "H023-03 " & (CStr(Err.Number) & Chr(32) & Err.Description)
            WriteDiagnostics()
        End If
    End Sub

    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        ' Hiding instead of closing keeps this instance alive and avoids the Closing handler.
        Me.Hide()
        FRMIMSH000.Show()
    End Sub

    Private Sub picPrior_click(ByVal eventsender As System.Object, ByVal eventargs As System.EventArgs) Handles picPrior.Click
        Me.Hide()
        frmIMSH008.Show()
    End Sub

    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        ' Delegating to the picture handler makes the text box and the picture navigate
        ' identically.
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub

    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
        picPrior_click(picPrior, New System.EventArgs())
    End Sub

    Private Sub frmIMSH023_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Cancel goes to a Short and back unchanged, so this handler never cancels the close
        ' itself.
        Dim Cancel As Short = eventArgs.Cancel
        EndTheApp() ' Will conditionally terminate

        eventArgs.Cancel = Cancel
    End Sub

    ' If user right-clicks on this form, that is an implicit request
    ' to open a form where they can select another form

    Private Sub frmIMSH023_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        On Error Resume Next
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' For example, the receiving form gets the name, a space, then this form's caption.
            frmIMSH025.txtFrom.Text = Me.Name & Chr(32) & Me.Text.ToString
            frmIMSH025.Show()
            If (Err.Number) Then
                pszErrorText = "H023-96 " & (CStr(Err.Number) & Chr(32) & Err.Description)
                WriteDiagnostics()
            End If
        End If
    End Sub

End Class
