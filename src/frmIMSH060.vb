' This form lets the user pick a file from the Images folder under pszFilePath, preview it, and
' save its name to one student checklist row. Each activation recolours the controls from shared
' colour values and previews whatever name txtItemImageFilename holds, with "none" mapped to
' White.jpg. It then refills the list with the folder's files and turns the update controls off.
' Choosing a list entry copies the name, reloads the preview and turns update on. Update writes
' the trimmed name to the row whose id is in txtChecklistID; the navigation handlers hide this
' form and show another.
Option Strict Off
Option Explicit On
Partial Public Class frmIMSH060
	Inherits System.Windows.Forms.Form
	
	Dim pintH060ChecklistID As Integer
	Dim pintH060Index As Integer

    Private Sub frmIMSH060_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Any failure while sizing is ignored, so the form keeps its default size and icon.
        On Error Resume Next
        WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon
    End Sub

    Private Sub frmIMSH060_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' Activated fires each time the form regains focus, so all of this setup is redone on
        ' every return to the form.
        On Error Resume Next
        pszErrorText = "H060-01 activated at = " & Now
        WriteDiagnostics()
        txtMessage.Text = ""
        Me.BackColor = frmIMSH000.BackColor
        Dim pszItemImagePath As String = pszFilePath & "\Images\"
        ' The list is cleared before it is refilled below, so repeated activations do not pile up
        ' duplicate names.
        lstFilenames.Items.Clear()

        lblDescription.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblFilenames.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblItemImageFilename.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)


        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtUpdate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstFilenames.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtItemImageFilename.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtDescription.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        pszErrorText = "H060-03 " & txtItemImageFilename.Text & " " & pszItemImagePath
        WriteDiagnostics()
        ' The previous image is held so it can be disposed after the swap, since Image.FromFile
        ' keeps its source file locked until disposed.
        Dim oldImage As System.Drawing.Image = picItem.Image
        If Trim(txtItemImageFilename.Text) = "none" Then
            picItem.Image = Image.FromFile(pszFilePath & "\Images\White.jpg")
        Else
            picItem.Image = Image.FromFile(pszFilePath & "\Images\" & txtItemImageFilename.Text)
        End If
        ' If FromFile failed, picItem.Image is still the old image, so the reference check keeps
        ' the displayed image from being disposed.
        If oldImage IsNot Nothing AndAlso oldImage IsNot picItem.Image Then oldImage.Dispose()
        If Err.Number <> 0 Then
            pszErrorText = "H060-18 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            ' Clearing here keeps an image-load error from being logged a second time under
            ' H060-21.
            Err.Clear()
        End If
        Dim di As IO.DirectoryInfo = New IO.DirectoryInfo(pszItemImagePath)
        ' GetFiles returns every file in the folder, not only images, so any name can be listed
        ' and chosen.
        Dim aryFi As IO.FileInfo() = di.GetFiles()
        Dim fi As IO.FileInfo
        For Each fi In aryFi
            lstFilenames.Items.Add(fi.Name)
        Next fi
        ' Update stays off until the user picks a list entry.
        picUpdate.Enabled = False
        txtUpdate.Enabled = False
        If Err.Number <> 0 Then
            pszErrorText = "H060-21 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    Private Sub lstFilenames_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstFilenames.SelectedIndexChanged
        On Error Resume Next
        txtMessage.Text = ""
        txtItemImageFilename.Text = Trim(lstFilenames.Text)
        Dim oldImage As System.Drawing.Image = picItem.Image
        If Trim(txtItemImageFilename.Text) = "none" Then
            picItem.Image = Image.FromFile(pszFilePath & "\Images\White.jpg")
        Else
            picItem.Image = Image.FromFile(pszFilePath & "\Images\" & txtItemImageFilename.Text)
        End If
        If oldImage IsNot Nothing AndAlso oldImage IsNot picItem.Image Then oldImage.Dispose()
        ' Update is turned on even when the preview failed to load, because On Error Resume Next
        ' carries on past the failed load.
        picUpdate.Enabled = True
        txtUpdate.Enabled = True
        If Err.Number <> 0 Then
            pszErrorText = "H060-36 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        ' Each text caption forwards its click to the matching picture handler, so both controls
        ' act the same.
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub

    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
        picPrior_Click(picPrior, New System.EventArgs())
    End Sub

    Private Sub txtUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUpdate.Click
        picUpdate_Click(picUpdate, New System.EventArgs())
    End Sub

    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        Me.Hide()
        Call frmIMSH000.Show()
    End Sub

    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
        Me.Hide()
        frmIMSH05E.Show()
    End Sub

    Private Sub picUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picUpdate.Click
        On Error Resume Next

        Call OpenLocalDatabaseConnection()
        ' The connection attempt reports failure through pszDatabaseStatus; on "none" nothing is
        ' written and no message is shown.
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        ' OleDb binds the ? placeholders by position, not by name, so the filename must be added
        ' before the checklist id.
        pszSQL = "UPDATE tblStudentChecklists Set ch_item_image_filename = "
        pszSQL = pszSQL & "? "
        pszSQL = pszSQL & "WHERE ky_student_checklist_id = ?"
        Dim cmdAddItemImage As New OleDb.OleDbCommand(pszSQL, cn)
        cmdAddItemImage.Parameters.AddWithValue("@filename", Trim(txtItemImageFilename.Text))
        ' A non-numeric id makes CInt fail; under On Error Resume Next the statement is skipped,
        ' and the error is reported by the check below.
        cmdAddItemImage.Parameters.AddWithValue("@checklistid", CInt(txtChecklistID.Text))
        Dim RowsAffected As Long = cmdAddItemImage.ExecuteNonQuery()
        If Err.Number <> 0 Then
            pszErrorText = "H060-39 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            ' The error text goes on screen first, because pszErrorText is then overwritten with
            ' the SQL for a second log entry.
            txtMessage.Text = pszErrorText
            pszErrorText = "H060-39 " & pszSQL
            WriteDiagnostics()
        Else
            txtMessage.Text = "H060-42 update successful"
        End If
        ' The connection is closed on both the success and the error path.
        cn.Close()
    End Sub

    Private Sub frmIMSH060_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The cancel flag is stored in a Short and written back after EndTheApp, so the close
        ' keeps the cancel state it arrived with.
        Dim Cancel As Short = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub frmIMSH060_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
        On Error Resume Next
        If e.Button = MouseButtons.Right Then
            ' A right click passes this form's name and caption to frmIMSH025 before showing it.
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            Call frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H060-096 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub
End Class
