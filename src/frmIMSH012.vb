' A screen that opens at the top-left corner with the size and icon of frmIMSH000 and acts as a
' navigation page. Each activation clears the message box, logs a timestamp and recolours the text
' boxes from the shared enabled and disabled RGB values. Clicking a picture, or its matching text
' box, hides this form and shows another form. Right-clicking the form opens frmIMSH025 with this
' form's name and caption. Errors are trapped with On Error Resume Next, and each handler reports
' them by setting pszErrorText and calling WriteDiagnostics.
Option Strict Off
Option Explicit On

Imports System.ComponentModel

Partial Public Class frmIMSH012
	Inherits System.Windows.Forms.Form
	
    Private Sub frmIMSH012_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Errors are skipped so that one failed step does not stop the rest. Err keeps the last
        ' error raised, and the check at the end reports it under the H012-00 prefix.
        On Error Resume Next

        Me.WindowState = FormWindowState.Normal

        Me.Top = 0
        Me.Left = 0

        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon
        If Err.Number Then
            pszErrorText = "H012-00 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
        End If
    End Sub

    Private Sub frmIMSH012_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        On Error Resume Next

        Me.WindowState = FormWindowState.Normal

        ' Clearing the box on each activation removes any message left from an earlier visit, such
        ' as the chat text.
        Me.txtMessage.Text = ""

        pszErrorText = "H012-01 activated at  " & Now()

        Call WriteDiagnostics()

        Me.BackColor = frmIMSH000.BackColor

        Me.txtCopyright.Text = pszCopyright
        Me.txtFilepath.Text = pszFilePath

        ' The four text boxes that act as links get the enabled colour. If a component is outside
        ' 0 to 255, FromArgb raises an error, that box keeps its old colour, and the H012-03 check
        ' below reports the error.
        Me.txtChat.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        Me.txtFuture.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        Me.txtMark.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        Me.txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        Me.txtCopyright.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtEmail.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtFilepath.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtGlimpses.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtInclude.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtScreenshot1.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtScreenshot2.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtScreenshot3.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        If Err.Number Then
            pszErrorText = "H012-03 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
        End If

    End Sub

	Private Sub picChat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picChat.Click

        ' The text is stored in the shared variable and also shown on screen. WriteDiagnostics is
        ' not called here.
        pszErrorText = "H012-06 Chat not implemented yet"
        Me.txtMessage.Text = pszErrorText

	End Sub

	Private Sub picFuture_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picFuture.Click
		Me.Hide()
        frmIMSH057.Show()
	End Sub
	
	Private Sub picMark_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMark.Click
		Me.Hide()
        frmIMSH055.Show()
    End Sub

    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        Me.Hide()
        frmIMSH000.Show()
    End Sub
	
	Private Sub txtChat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtChat.Click
		' The click is forwarded with the picture box as sender, so the text box and its picture
		' behave the same way. The same pattern is used in the handlers below.
		Call picChat_Click(picChat, New System.EventArgs())
	End Sub

	Private Sub txtFuture_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFuture.Click
		Call picFuture_Click(picFuture, New System.EventArgs())
	End Sub
	
	Private Sub txtMark_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMark.Click
		Call picMark_Click(picMark, New System.EventArgs())
	End Sub

	Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
		Call picMenu_Click(picMenu, New System.EventArgs())
	End Sub
	
	Private Sub frmIMSH012_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		' The Boolean Cancel value is held in a Short across the call and then written back, so
		' False goes to 0 and returns as False.
		Dim Cancel As Short = eventArgs.Cancel
		
		Call EndTheApp
		
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub frmIMSH012_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
		On Error Resume Next
		
		' Only a right-click acts. txtFrom receives the name and caption so that frmIMSH025 shows
		' which screen opened it.
		If e.Button = Windows.Forms.MouseButtons.Right Then
			frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
			
			frmIMSH025.Show()
			
			If Err.Number Then
                pszErrorText = "H012-96 " & Err.Number & " " & Err.Description
                Call WriteDiagnostics()
			End If
		End If
	End Sub
End Class
