''' <summary>
''' A navigation screen that copies its size, icon and back colour from frmIMSH000 and logs each
''' activation and error through pszErrorText and WriteDiagnostics. It moves to another screen by
''' hiding itself and showing that form. The text-box click handlers call the picture-box handlers,
''' so both controls lead to the same screen. Closing the window ends the application, and a right
''' click passes the form's name and caption to frmIMSH025.
''' </summary>
Public Class frmIMSH057


    Private Sub frmIMSH057_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' With On Error Resume Next every step still runs after a failure, and the last error
        ' raised is logged once at the end under H057-00.
        On Error Resume Next


        Me.WindowState = System.Windows.Forms.FormWindowState.Normal

        Me.Top = 0
        Me.Left = 0

        Me.Width = Heron.frmIMSH000.Width
        Me.Height = Heron.frmIMSH000.Height

        Me.Icon = Heron.frmIMSH000.Icon
        Me.BackColor = Heron.frmIMSH000.BackColor

        If Err.Number Then
            pszErrorText = "H057-00 " & CStr(Err.Number) & " " & Err.Description
            Call WriteDiagnostics()
        End If


    End Sub

    Private Sub frmIMSH057_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        On Error Resume Next


        Me.WindowState = System.Windows.Forms.FormWindowState.Normal

        ' Activated fires each time the form becomes active, so the log gets one H057-01 entry per
        ' visit.
        pszErrorText = "H057-01 activated at " & Now
        Call WriteDiagnostics()

        txtMessage.Text = ""

        ' Only txtMenu and txtPrior have click handlers here, so they get the enabled colour and
        ' the other boxes get the disabled colour.
        txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        txt01.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txt02.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txt03.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txt04.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txt05.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txt06.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        If Err.Number Then
            pszErrorText = "H057-03 " & CStr(Err.Number) & " " & Err.Description
            Call WriteDiagnostics()
        End If

    End Sub

    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click

        ' Hiding keeps the form loaded so it can be shown again, whereas closing it would run
        ' EndTheApp and end the program.
        Me.Hide()
        frmIMSH000.Show()

    End Sub

    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click

        Me.Hide()
        frmIMSH012.Show()

    End Sub

    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        Call picMenu_Click(picMenu, New System.EventArgs())

    End Sub

    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
        Call picPrior_Click(picPrior, New System.EventArgs())

    End Sub

    Private Sub frmIMSH057_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Cancel is read and written back as it was, so this handler does not stop the close; it
        ' only calls EndTheApp.
        Dim Cancel As Short = eventArgs.Cancel

        Call EndTheApp()

        eventArgs.Cancel = Cancel
    End Sub

    Private Sub frmIMSH057_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick


        On Error Resume Next


        ' Any other mouse button does nothing.
        If e.Button = MouseButtons.Right Then

            ' For example, the text becomes "frmIMSH057 " followed by the form's caption.
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number Then
                pszErrorText = "H057-96 " & CStr(Err.Number) & " " & Err.Description
                Call WriteDiagnostics()
            End If

        End If

    End Sub

End Class
