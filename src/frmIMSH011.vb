' Shows a secondary screen that takes its size and icon from frmIMSH000 and returns to that form
' when the menu control is clicked. Each activation logs a timestamped diagnostic line, clears the
' message box and recolours the controls from shared colour values. A right-click passes this
' form's name and caption to frmIMSH025 and shows it. Closing this form ends the whole
' application.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class frmIMSH011
    Inherits System.Windows.Forms.Form
    Private Sub frmIMSH011_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Any step that raises an error is skipped and the remaining sizing steps still run.
        On Error Resume Next

        WindowState = System.Windows.Forms.FormWindowState.Normal

        ' Placing the form at the origin with frmIMSH000's width and height makes it cover the
        ' same area as that form.
        Top = 0
        Left = 0

        Width = frmIMSH000.Width
        Height = frmIMSH000.Height

        Icon = frmIMSH000.Icon

    End Sub
    Private Sub frmIMSH011_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        On Error Resume Next

        ' The shared pszErrorText is set first and WriteDiagnostics is then called, on every
        ' activation and not only the first.
        pszErrorText = "H011-01 activated at = " & CStr(Now)
        WriteDiagnostics()

        ' Clearing here keeps text from an earlier visit from showing when the user comes back to
        ' this screen.
        txtMessage.Text = ""

        ' Only txtMenu gets the enabled colour triple; every other box below gets the disabled
        ' triple, converted with CInt because FromArgb takes Integer arguments.
        txtMenu.BackColor = System.Drawing.Color.FromArgb(CInt(pintEnabledRed), CInt(pintEnabledGreen), CInt(pintEnabledBlue))

        Me.BackColor = frmIMSH000.BackColor

        txtCocoi.BackColor = System.Drawing.Color.FromArgb(CInt(pintDisabledRed), CInt(pintDisabledGreen), CInt(pintDisabledBlue))
        txtGreatBlue.BackColor = System.Drawing.Color.FromArgb(CInt(pintDisabledRed), CInt(pintDisabledGreen), CInt(pintDisabledBlue))
        txtGreatWhiteHeron.BackColor = System.Drawing.Color.FromArgb(CInt(pintDisabledRed), CInt(pintDisabledGreen), CInt(pintDisabledBlue))
        txtGreyHeron.BackColor = System.Drawing.Color.FromArgb(CInt(pintDisabledRed), CInt(pintDisabledGreen), CInt(pintDisabledBlue))
        txtMessage.BackColor = System.Drawing.Color.FromArgb(CInt(pintDisabledRed), CInt(pintDisabledGreen), CInt(pintDisabledBlue))

        txtText1.BackColor = System.Drawing.Color.FromArgb(CInt(pintDisabledRed), CInt(pintDisabledGreen), CInt(pintDisabledBlue))
        txtText2.BackColor = System.Drawing.Color.FromArgb(CInt(pintDisabledRed), CInt(pintDisabledGreen), CInt(pintDisabledBlue))
        txtText3.BackColor = System.Drawing.Color.FromArgb(CInt(pintDisabledRed), CInt(pintDisabledGreen), CInt(pintDisabledBlue))
        txtText4.BackColor = System.Drawing.Color.FromArgb(CInt(pintDisabledRed), CInt(pintDisabledGreen), CInt(pintDisabledBlue))
        txtText5.BackColor = System.Drawing.Color.FromArgb(CInt(pintDisabledRed), CInt(pintDisabledGreen), CInt(pintDisabledBlue))
        txtText6.BackColor = System.Drawing.Color.FromArgb(CInt(pintDisabledRed), CInt(pintDisabledGreen), CInt(pintDisabledBlue))
        txtText7.BackColor = System.Drawing.Color.FromArgb(CInt(pintDisabledRed), CInt(pintDisabledGreen), CInt(pintDisabledBlue))
        txtText8.BackColor = System.Drawing.Color.FromArgb(CInt(pintDisabledRed), CInt(pintDisabledGreen), CInt(pintDisabledBlue))

    End Sub
    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        ' Forwarding the click lets the text box and the picture share one navigation path.
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub
    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        ' Hiding instead of closing matters because the Closing handler would end the application.
        Me.Hide()
        frmIMSH000.Show()
    End Sub
    Private Sub frmIMSH011_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The Cancel flag is written back unchanged, so EndTheApp runs on every close, including
        ' the window's close button.
        Dim Cancel As Short = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub frmIMSH011_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        On Error Resume Next

        ' Only the right button is handled and other clicks fall through with no effect.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            ' Under On Error Resume Next a failure in Show is only noticed through Err.Number, and
            ' it is logged with the H011-96 code.
            If Err.Number <> 0 Then
                pszErrorText = "H011-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If

            Exit Sub

        End If
    End Sub
End Class
