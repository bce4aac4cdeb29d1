''' <summary>
''' Lets the logged-in user view and change their preferences: response days, speech rate, volume
''' and voice, and student ID and name. Each activation reloads the controls from shared global
''' values and fills the voice list from SAPI. Choosing a voice in the list only changes the
''' form-level pszH054SpeechVoice. The update click validates every field, writes one parameterised
''' UPDATE, and copies the values back into the globals only when the write raises no error. Errors
''' are reported through the shared pszErrorText and WriteDiagnostics pair, and on screen in
''' txtMessage.
''' </summary>
Public Class frmIMSH054
    ' Name:     Heron/frmIMSH054.vb
    ' Purpose  Update user preferences

    ' Date      Version     Developer       Change
    ' 20210120  017                         added mouse-click logic
    ' 20220419  018                         Added Student ID and Student Name for library functionality

    Private pszH054SpeechVoice As String

    ''' <summary>
    ''' Sizes the form to match frmIMSH000 and places it at the top-left corner; On Error Resume
    ''' Next makes any failing assignment silently skipped.
    ''' </summary>
    Private Sub frmIMSH054_Load(ByVal eventSender As System.Object, _
                                ByVal eventArgs As System.EventArgs) _
                                Handles MyBase.Load
        On Error Resume Next

        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon


    End Sub

    ''' <summary>
    ''' Activated fires every time the form regains focus, so unsaved edits are overwritten from the
    ''' globals and the voice list is rebuilt.
    ''' </summary>
    Private Sub frmIMSH054_Activated(ByVal eventSender As System.Object, _
                                     ByVal eventArgs As System.EventArgs) _
                                     Handles MyBase.Activated
        On Error Resume Next
        ' Initialise


        pszErrorText = "H054-01 activated at = " & Now()
        WriteDiagnostics()


        Me.txtMessage.Text = ""
        Me.BackColor = frmIMSH000.BackColor

        ' Labels use the label colour, editable controls the enabled colour, and display-only
        ' boxes (message, current voice, user name) the disabled colour.
        Me.lblResponseDays.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblSpeechRate.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblSpeechVoice.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblSpeechVolume.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblStudentID.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblStudentName.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblUser.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)

        Me.txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        Me.txtResponseDays.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        Me.txtSpeechRate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        Me.txtSpeechVolume.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        Me.txtStudentID.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        Me.txtStudentName.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        Me.txtUpdate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        Me.lstVoices.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        Me.txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtSpeechVoice.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtUserName.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        Me.txtUserName.Text = pszLoggedUser
        ' Numeric globals are implicitly converted to text for the boxes.
        Me.txtResponseDays.Text = pintResponseDays
        Me.txtSpeechRate.Text = pintSpeechRate
        Me.txtSpeechVolume.Text = pintSpeechVolume
        Me.txtSpeechVoice.Text = pszSpeechVoice
        Me.txtStudentID.Text = pintStudentID
        Me.txtStudentName.Text = Trim(pszStudentName)
        Me.lstVoices.Items.Clear()
        ' Seeds the pending voice from the global so an update made without touching the list
        ' keeps the current voice.
        pszH054SpeechVoice = pszSpeechVoice

        ' Late-bound SAPI voice object; GetVoices enumerates the installed voices and
        ' GetDescription supplies the display name stored in the list.
        Dim localVoices = CreateObject("SAPI.spVoice")
        For Each new_voice In localVoices.GetVoices
            Me.lstVoices.Items.Add(new_voice.GetDescription)
            ' Err is checked after each item because of Resume Next; the first error is shown as
            ' H054-03 and stops filling the list.
            If Err.Number <> 0 Then
                pszErrorText = "H054-03 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                Exit For
            End If
        Next

    End Sub

    Private Sub lstVoices_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstVoices.SelectedIndexChanged
        On Error Resume Next
        ' The description text of the selected item, not an index, becomes the voice saved by the
        ' update.
        pszH054SpeechVoice = Trim(lstVoices.Text)
        If Err.Number <> 0 Then

            pszErrorText = "H054-06 " & Err.Number & " " & Err.Description
            WriteDiagnostics()

        End If

    End Sub

    ''' <summary>
    ''' The text and picture controls share one action by delegating to the picture handler.
    ''' </summary>
    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub

    Private Sub txtUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUpdate.Click
        picUpdate_Click(picUpdate, New System.EventArgs())
    End Sub

    Private Sub picMenu_Click(ByVal eventSender As System.Object, _
                                     ByVal eventArgs As System.EventArgs) _
                                     Handles picMenu.Click
        ' Hides rather than closes, because closing this form runs the Closing handler, which ends
        ' the application.
        Me.Hide()
        frmIMSH000.Show()
    End Sub

    Private Sub picUpdate_Click(ByVal eventSender As System.Object, _
                                     ByVal eventArgs As System.EventArgs) _
                                     Handles picUpdate.Click
        On Error Resume Next

        Dim checkLong As Long
        Dim checkNumber As Integer

        ' Response days must be 1 to 999, e.g. "0" gives H054-09, "1000" gives H054-12 and "abc"
        ' gives H054-15; a decimal such as "12.6" passes IsNumeric and is rounded to 13 when
        ' assigned to the Integer.
        If IsNumeric(txtResponseDays.Text) = True Then
            checkNumber = txtResponseDays.Text
            If checkNumber < 1 Then
                pszErrorText = "H054-09 response days must be numeric 1 - 999"
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                Exit Sub
            End If
            If checkNumber > 999 Then
                pszErrorText = "H054-12 response days must be numeric 1 - 999"
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                Exit Sub
            End If
        Else
            pszErrorText = "H054-15 response days must be numeric 1 - 999"
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        ' Numeric checks come before the CInt range checks, so CInt only converts text already
        ' known to be numeric; rate must be -10 to 10 and volume 0 to 100.
        If IsNumeric(txtSpeechRate.Text) = True Then
        Else
            pszErrorText = "H054-18 Rate must be numeric"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        If IsNumeric(txtSpeechVolume.Text) = True Then
        Else
            pszErrorText = "H054-21 Volume must be numeric"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        If CInt(txtSpeechRate.Text) < -10 Then
            pszErrorText = "H054-24 Rate must be greater than -11"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        If CInt(txtSpeechRate.Text) > 10 Then
            pszErrorText = "H054-27 Rate must be less than 11"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        If CInt(txtSpeechVolume.Text) < 0 Then
            pszErrorText = "H054-30 Volume must be greater than -1"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        If CInt(txtSpeechVolume.Text) > 100 Then
            pszErrorText = "H054-33 Volume must be less than 101"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        If IsNumeric(txtStudentID.Text) = True Then
            checkLong = CInt(txtStudentID.Text)
            If checkLong <= 0 Then
                pszErrorText = "H054-36 Student ID must be > 0"
                txtMessage.Text = pszErrorText
                Exit Sub
            End If
        Else
            pszErrorText = "H054-39 Student ID must be numeric"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        txtStudentID.Text = checkLong

        ' A name of only spaces counts as blank.
        If Len(Trim(txtStudentName.Text)) < 1 Then
            pszErrorText = "H054-42 Student name cannot be blank"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        ' CleanTheString works through the shared pszCleanString: set it, call, then read the
        ' cleaned result back.
        pszCleanString = Trim(txtStudentName.Text)
        CleanTheString()
        txtStudentName.Text = pszCleanString

        ' If no connection is available, nothing is saved and no message is shown here.
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        ' OleDb binds ? placeholders by position, so the parameters below must be added in the
        ' same order as the columns; their names are labels only.
        pszSQL = "UPDATE tblUserPreferences SET int_response_days = ?,"
        pszSQL = pszSQL & "int_speech_rate = ?,"
        pszSQL = pszSQL & "int_speech_volume = ?,"
        pszSQL = pszSQL & "ch_speech_voice = ?,"
        pszSQL = pszSQL & "ky_student_id = ?,"
        pszSQL = pszSQL & "ch_student_name = ? "

        pszSQL = pszSQL & "WHERE ky_preference_id = ?"
        Dim SQLCommand = New OleDb.OleDbCommand(pszSQL, cn)
        SQLCommand.Parameters.AddWithValue("@ResponseDays", checkNumber)
        SQLCommand.Parameters.AddWithValue("@SpeechRate", CInt(txtSpeechRate.Text))
        SQLCommand.Parameters.AddWithValue("@SpeechVolume", CInt(txtSpeechVolume.Text))
        ' Sends an empty string when no voice has ever been set.
        SQLCommand.Parameters.AddWithValue("@SpeechVoice", If(pszH054SpeechVoice, ""))
        SQLCommand.Parameters.AddWithValue("@StudentID", CInt(txtStudentID.Text))
        SQLCommand.Parameters.AddWithValue("@StudentName", Trim(txtStudentName.Text))
        ' The preference row is chosen by the global pintPreferenceID, not by user ID.
        SQLCommand.Parameters.AddWithValue("@PreferenceID", pintPreferenceID)
        checkLong = SQLCommand.ExecuteNonQuery

        ' Success is judged only by Err; on failure the error and then the SQL text (placeholders
        ' only, no values) are logged.
        If Err.Number <> 0 Then
            pszErrorText = "H054-45 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H054-45 " & pszSQL
            WriteDiagnostics()
        Else
            pszErrorText = "H054-48 user preference response days for user " & pintLoggedUserID & " updated"
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            ' Globals change only after a write without error, so they keep the last saved values
            ' when the update fails.
            pintResponseDays = checkNumber
            pintSpeechRate = CInt(txtSpeechRate.Text)
            pintSpeechVolume = CInt(txtSpeechVolume.Text)
            pszSpeechVoice = pszH054SpeechVoice
            pintStudentID = CInt(txtStudentID.Text)
            pszStudentName = Trim(txtStudentName.Text)

        End If

        cn.Close()

    End Sub


    ''' <summary>
    ''' Closing this form ends the application; Cancel is read before EndTheApp and written back
    ''' unchanged afterwards.
    ''' </summary>
    Private Sub frmIMSH054_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim Cancel As Short = eventArgs.Cancel
        EndTheApp()

        eventArgs.Cancel = Cancel
    End Sub

    Private Sub frmIMSH054_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        On Error Resume Next
        ' On a right-click, this form's name and caption are passed to frmIMSH025.txtFrom before
        ' frmIMSH025 is shown, e.g. "frmIMSH054 " followed by the caption.
        If e.Button = MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H054-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub

End Class
