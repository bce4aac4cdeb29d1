' A screen that copies the main menu form's size, icon and colour and offers two options: Menu
' hides it and shows frmIMSH000, Contact hides it and shows frmIMSH012. The text and picture
' controls of each option lead to the same handler. Activation and errors are logged by setting
' pszErrorText before each WriteDiagnostics call. A right-click opens frmIMSH025, prefilled with
' this form's name and caption, and closing the form calls EndTheApp.
Imports Microsoft.VisualBasic
Imports System
Imports System.Media
Imports System.Data.SqlClient
Imports System.Management
Imports System.ComponentModel
Imports System.Windows.Forms.MouseEventArgs


Public Class frmIMSH055

Private Sub frmIMSH055_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

    ' Errors while sizing are skipped without being logged; the form is pinned to the top-left
    ' corner.
    On Error Resume Next
 
    Me.WindowState = System.Windows.Forms.FormWindowState.Normal

    Me.Top = 0
    Me.Left = 0
    Me.Width = frmIMSH000.Width
    Me.Height = frmIMSH000.Height
    Me.Icon = frmIMSH000.Icon

End Sub

Private Sub frmIMSH055_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated


    On Error Resume Next

    pszErrorText = "H055-01 activated at  " & Now
    WriteDiagnostics()

    Me.WindowState = FormWindowState.Normal

    txtMessage.Text = ""

    Me.BackColor = frmIMSH000.BackColor

    'Menu Option Buttons
    txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
    txtContact.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
    txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

    ' Under Resume Next, Err still holds the last error raised above, so one H055-03 entry covers
    ' any failure in this handler.
    If Err.Number <> 0 Then
        pszErrorText = "H055-03 " & Err.Number & " " & Err.Description
        WriteDiagnostics()
    End If

End Sub

Private Sub frmIMSH055_Closing(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    
    ' Cancel is saved before EndTheApp and written back after it; True converts to -1 as a Short
    ' and back to True.
    Dim Cancel As Short = eventArgs.Cancel

    EndTheApp()

    eventArgs.Cancel = Cancel

End Sub
''' <summary>
''' Forwards to the picture handler so clicking the caption behaves like clicking the icon.
''' </summary>
Private Sub txtContact_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtContact.Click
    picContact_Click(Me.picContact, New System.EventArgs())
End Sub
Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
    picMenu_Click(Me.picMenu, New System.EventArgs())
End Sub

Private Sub picContact_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picContact.Click

    Me.Hide()

    frmIMSH012.Show()

End Sub

Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click

    Me.Hide()

    frmIMSH000.Show()

End Sub

Private Sub frmIMS8B4B_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick


    On Error Resume Next
    
    ' Only the right button opens the contact form.
    If e.Button = Windows.Forms.MouseButtons.Right Then
        frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString()
        frmIMSH025.Show()
        If Err.Number <> 0 Then
            pszErrorText = "H055-96 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End If

 End Sub

End Class
