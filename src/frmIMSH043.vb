''' <summary>
''' Shows a gene's rich-text notes in a window sized like the main form frmIMSH000. Each activation
''' restyles the controls, builds a file path from pszFilePath and the gene name in txtGene, and
''' loads that .rtf file into rtbNotes. A missing or unreadable file is shown in txtMessage and
''' logged. Each log call first sets the shared pszErrorText and then calls WriteDiagnostics.
''' Navigation hides this form and shows the main form or the form named in txtReturn; closing runs
''' EndTheApp.
''' </summary>
Public Class frmIMSH043

    Private Sub frmIMSH043_Load(eventSender As System.Object, eventArgs As System.EventArgs) Handles MyBase.Load

        ' Errors in copying size and icon from frmIMSH000 do not stop the load; whatever error
        ' remains in Err is logged once with code H043-00.
        On Error Resume Next

        WindowState = FormWindowState.Normal

        Top = 0

        Left = 0

        Width = frmIMSH000.Width

        Height = frmIMSH000.Height

        Icon = frmIMSH000.Icon

        If (Err.Number <> 0) Then

            pszErrorText = "H043-00 " & Err.Number & " " & Err.Description

            WriteDiagnostics()

        End If

    End Sub

    Private Sub frmIMSH043_Activated(sender As Object, e As System.EventArgs) Handles MyBase.Activated

        Dim pszFileName As String

        On Error Resume Next

        ' This runs on every activation, not only the first, so the notes file is looked up and
        ' reloaded each time the form regains focus.
        pszErrorText = "H043-01 activated at  " & Now()
        WriteDiagnostics()

        WindowState = FormWindowState.Normal
        txtMessage.Text = ""
        BackColor = frmIMSH000.BackColor
        lblGene.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)

        txtGene.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        rtbNotes.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        ' Trim drops surrounding spaces, so a gene text of " ABC " gives pszFilePath &
        ' "\GeneTextFiles\ABC.rtf".
        pszFileName = pszFilePath & "\GeneTextFiles\" & Trim(txtGene.Text) & ".rtf"

        pszErrorText = "H043-02 Looking for " & pszFileName

        On Error Resume Next

        If My.Computer.FileSystem.FileExists(pszFileName) Then

            GoTo FileFound

        End If

        pszErrorText = "H043-03 local gene notes file not found " & pszFileName
        txtMessage.Text = pszErrorText
        WriteDiagnostics()

        ' Clearing Err here stops an earlier suppressed error from being seen by later error
        ' checks.
        Err.Clear()

        Exit Sub

FileFound:

        pszErrorText = "H043-04 local gene notes file found " & pszFileName

        On Error Resume Next

        rtbNotes.LoadFile(pszFileName)

        ' A failed load is logged twice, first with the error number and text and then with the
        ' file name.
        If Err.Number <> 0 Then

            pszErrorText = "H043-06 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H043-06 rich text file (.rtf) name = " & pszFileName
            WriteDiagnostics()


        End If

    End Sub

    Private Sub frmIMSH043_Closing(eventSender As System.Object, eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' The Cancel flag is read before EndTheApp and written back afterwards, so the close
        ' request keeps its original value.
        Dim Cancel As Short = eventArgs.Cancel

        Call EndTheApp()

        eventArgs.Cancel = Cancel

    End Sub

    Private Sub txtMenu_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles txtMenu.Click

        ' Clicking the text box reuses the picture box handler, so both controls navigate the same
        ' way.
        picMenu_Click(picMenu, New System.EventArgs())

    End Sub

    Private Sub txtPrior_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles txtPrior.Click

        picPrior_Click(picPrior, New System.EventArgs())

    End Sub

    Private Sub picMenu_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles picMenu.Click

        Me.Hide()
        frmIMSH000.Show()

    End Sub

    Private Sub picPrior_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles picPrior.Click

        Me.Hide()

        ' Only "H037" is recognised; any other value, including an empty one, is logged and falls
        ' back to the main form.
        If (txtReturn.Text = "H037") Then

            frmIMSH037.Show()

        Else
            pszErrorText = "H043-93 unknown return value " & txtReturn.Text
            WriteDiagnostics()

            frmIMSH000.Show()

        End If

    End Sub

    Private Sub frmIMSH043_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick

        On Error Resume Next

        ' Only a right click acts, passing this form's name and caption to frmIMSH025.
        If e.Button = Windows.Forms.MouseButtons.Right Then

            frmIMSH025.txtFrom.Text = Name & " " & Text.ToString
            frmIMSH025.Show()

            If (Err.Number <> 0) Then

                pszErrorText = "H043-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()

            End If

        End If

    End Sub

End Class
