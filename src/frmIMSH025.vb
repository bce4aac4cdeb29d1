' Shows help for another screen: each activation greys the From and Help boxes, then fills Help
' from arrHelpText using a screen number read from the From text.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmIMSH025
    Inherits System.Windows.Forms.Form

    Private Sub frmIMSH025_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        On Error Resume Next

        Top = 0
        Left = 0

        Me.Icon = frmIMSH000.Icon
        Me.BackColor = frmIMSH000.BackColor

        pszErrorText = ("H025-01 loaded at " & Now)
        WriteDiagnostics()

    End Sub
    Private Sub frmIMSH025_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated

        On Error Resume Next

        txtFrom.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtHelp.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        Me.BackColor = System.Windows.Forms.Control.DefaultBackColor

        ' The title is the text before the first space, or the first ten characters if there is
        ' none; characters 9 and 10 give the index, so "frmIMSH012 Help" selects arrHelpText(12).
        Dim intSpace = InStr(txtFrom.Text, " ")
        If intSpace < 1 Then intSpace = 11
        Dim txtTitle = VB.Left(txtFrom.Text, intSpace - 1)

        Dim intScreenHelp = CInt(Mid(txtTitle, 9, 2))

        txtHelp.Text = arrHelpText(intScreenHelp)

        ' Under Resume Next, a non-numeric title or an out-of-range index ends up here and is
        ' logged as H025-03 instead of being raised.
        If Err.Number Then
            pszErrorText = ("H025-03 " & Err.Number & " " & Err.Description)
            WriteDiagnostics()
        End If

    End Sub
    Private Sub frmIMSH025_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Me.Hide()

    End Sub
End Class
