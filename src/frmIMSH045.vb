' Shows one event record for editing and writes the changes back through OleDb. Each time the form
' is activated it resets its colours and fields, loads the RE response choices into lstResponses
' and a matching code array, and then reads the event named by txtEventID together with its user
' and response description. Choosing a response updates the stored code. Update checks the date,
' time and duration, then rewrites the event row. Navigation hides this form rather than closing
' it, so the Activated handler reloads everything each time the form is shown again.
Imports System.Data.OleDb
Imports System.ComponentModel

Public Class frmIMSH045

    '   2018-08-11 H045 Updates

    Dim pszH045Date As String
    ''' <summary>
    ''' Shared scratch counter: the array index while loading responses, the minutes-ago value
    ''' during validation and the affected-row count after the UPDATE.
    ''' </summary>
    Dim pintH045Index As Integer
    Dim pintH045UserID As Integer
    ''' <summary>
    ''' Response code to be saved; it starts as the event's stored cc_response and is replaced when
    ''' the user picks a list entry.
    ''' </summary>
    Dim pszH045Response As String
    ''' <summary>
    ''' Parallel to lstResponses: element i holds the code of list item i, because both are appended
    ''' in the same loop pass.
    ''' </summary>
    Dim arrResponses() As String

    ''' <summary>
    ''' Places the form at the top-left corner and gives it the size and icon of frmIMSH000, so
    ''' switching between the two looks like one window.
    ''' </summary>
    Private Sub frmIMSH045_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '   2018-08-11 H045 Load
        '   2019-09-26 Change max chars accepted on notes to 80 from 25

        On Error Resume Next

        WindowState = FormWindowState.Normal
        Top = 0
        Left = 0
        Width = frmIMSH000.Width
        Height = frmIMSH000.Height
        Icon = frmIMSH000.Icon

    End Sub

    ''' <summary>
    ''' Loading happens here and not in Load, because this form is hidden and shown again for
    ''' different events. With On Error Resume Next, each step continues after a failure, so the
    ''' Err.Number checks below are the only guard, and Err keeps its value until it is cleared.
    ''' </summary>
    Private Sub frmIMSH045_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        '   2018-08-11 H045 Activated
        '   2018-11-14 Add "hanging" error event to diag log
        '   2023-02-07 Change language from common codes table
        '   2023-02-15 Qualify language in responses query
        '   2023-03-11 Exclude AA from response queries

        On Error Resume Next

        '   Write an activity to the diagnostics log

        pszErrorText = "H045-01 activated at = " & Now()
        WriteDiagnostics()

        txtMessage.Text = ""

        '   Initialize form colors

        BackColor = frmIMSH000.BackColor
        lblDate.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblDuration.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblEnteredBy.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblMinutes.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblNotes.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblResponses.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblTime.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        ' Editable controls get the enabled colour, and display-only fields get the disabled
        ' colour below.
        lstResponses.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtDate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtDuration.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtNotes.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtTime.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtUpdate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtResponse.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtUserName.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        '   Clear out the form

        txtDate.Text = ""
        txtDuration.Text = ""
        txtNotes.Text = ""
        txtResponse.Text = ""
        txtTime.Text = ""
        txtUserName.Text = ""

        lstResponses.Items.Clear()

        '   Open the database table

        OpenLocalDatabaseConnection()
        ' A status of "none" means no connection was opened, so the form stays cleared.
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        '   Get common code values

        pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
        pszSQL += "WHERE cc_common_type = 'RE' "
        ' OleDb binds ? markers by position, so parameters must be added in the same order as the
        ' markers appear.
        pszSQL += "AND cc_language = ? "
        pszSQL += "AND cc_common_value <> 'AA' "
        pszSQL += "ORDER BY ch_common_desc"

        Dim cmdResponse As OleDbCommand = New OleDbCommand(pszSQL, cn)
        cmdResponse.Parameters.AddWithValue("?", pszDefaultLanguage)
        Dim drResponse As OleDbDataReader = cmdResponse.ExecuteReader

        If Err.Number <> 0 Then
            pszErrorText = "H045-003 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H045-003 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        '   Get response choices

        If drResponse.HasRows Then

            '   Load up the responses and values

            pintH045Index = 0

            While drResponse.Read
                lstResponses.Items.Add(Trim(drResponse(0).ToString))

                ' Grows the array one slot per row. For example, the third row gives ReDim
                ' Preserve arrResponses(2), which holds 3 elements.
                ReDim Preserve arrResponses(pintH045Index)
                arrResponses(pintH045Index) = Trim(drResponse(1).ToString)
                pintH045Index += 1

                If Err.Number <> 0 Then
                    pszErrorText = "H045-006 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H045-006 " & pszSQL
                    WriteDiagnostics()
                    Exit While
                End If
            End While
        Else
            pszErrorText = "H045-009 No RE common codes found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H045-009 " & pszSQL
            WriteDiagnostics()
            ' Clears Err so this expected empty result is not reported again by the final error
            ' check.
            Err.Clear()

        End If

        drResponse.Close()

        pszSQL = "SELECT tblEvents.ky_user_id as kyUserID,tblEvents.dt_start as dtStart,"
        pszSQL += "int_duration,cc_response,ch_notes_text,"
        pszSQL += "ch_common_desc,ch_first_name,ch_middle_name,ch_last_name "
        ' Joins the event to its user and to the RE description of its stored response. An event
        ' whose response has no row for the default language matches nothing and falls into the
        ' not-found branch.
        pszSQL += "FROM tblEvents,tblCommonCodes,tblUsers "
        pszSQL += "WHERE ky_event_id = ? "
        pszSQL += "And cc_language = ? "
        pszSQL += "AND cc_common_type = 'RE' "
        pszSQL += "AND cc_common_value = cc_response "
        pszSQL += "AND tblEvents.ky_user_id = tblUsers.ky_user_id "

        cmdResponse = New OleDbCommand(pszSQL, cn)
        ' CLng requires txtEventID to hold a number. A conversion failure leaves Err set, and the
        ' check below then reports it.
        cmdResponse.Parameters.AddWithValue("?", CLng(txtEventID.Text))
        cmdResponse.Parameters.AddWithValue("?", pszDefaultLanguage)
        drResponse = cmdResponse.ExecuteReader

        If Err.Number <> 0 Then
            pszErrorText = "H045-012 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H045-012 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        '   Load up the event data

        If drResponse.HasRows Then
            drResponse.Read()
            ' The user id comes back as text and is converted implicitly into the Integer field.
            pintH045UserID = drResponse(0).ToString
            ' dt_start is split into two boxes. Update joins them again with a space before
            ' validating.
            txtDate.Text = FormatDateTime(CDate(drResponse(1).ToString), DateFormat.ShortDate)
            txtTime.Text = FormatDateTime(CDate(drResponse(1).ToString), DateFormat.ShortTime)
            txtDuration.Text = Trim(drResponse(2).ToString)
            pszH045Response = Trim(drResponse(3).ToString)
            txtNotes.Text = Trim(drResponse(4).ToString)
            txtResponse.Text = Trim(drResponse(5).ToString)
            txtUserName.Text = Trim(drResponse(6).ToString) &
                                " " & Trim(drResponse(7).ToString) &
                                " " & Trim(drResponse(8).ToString)
        Else
            pszErrorText = "H045-015 event id " & txtEventID.Text & " not found"
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
        End If

        drResponse.Close()
        cn.Close()

        ' Catches errors from the reads or closes after the last check, such as a failed CDate on
        ' dt_start.
        If Err.Number <> 0 Then
            pszErrorText = "H045-018 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            Exit Sub
        End If

    End Sub

    Private Sub lstResponses_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstResponses.SelectedIndexChanged

        '   2018-08-11 H045 Response selection changed
        '   2018-08-25 Flag response has changed

        On Error Resume Next

        txtMessage.Text = ""
        ' The list index selects the matching code from the parallel array. When nothing is
        ' selected the index is -1, the lookup fails, and the check below logs it.
        pszH045Response = arrResponses(lstResponses.SelectedIndex)
        txtResponse.Text = Trim(lstResponses.Text)

        If Err.Number <> 0 Then
            pszErrorText = "H045-021 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            Exit Sub
        End If

    End Sub

    Private Sub txtMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles txtMenu.Click

        '   Menu button clicked

        picMenu_Click(picMenu, New System.EventArgs())

    End Sub

    Private Sub txtPrior_Click(eventSender As Object, eventArgs As EventArgs) Handles txtPrior.Click

        '   Prior button clicked

        picPrior_Click(picPrior, New System.EventArgs())

    End Sub

    Private Sub txtUpdate_Click(eventSender As Object, eventArgs As EventArgs) Handles txtUpdate.Click

        '   Update button clicked

        picUpdate_Click(picUpdate, New System.EventArgs())

    End Sub

    ''' <summary>
    ''' Hides this form instead of closing it, so the form is reused on the next visit.
    ''' </summary>
    Private Sub picMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles picMenu.Click

        '   2018-08-10 giving up on On Error Resume Next

        Me.Hide()
        frmIMSH000.Show()

    End Sub

    Private Sub picPrior_Click(eventSender As Object, eventArgs As EventArgs) Handles picPrior.Click

        '   2018-08-08 give up on on error resume next

        Me.Hide()
        frmIMSH032.Show()

    End Sub

    ''' <summary>
    ''' Saves only after every validation passes, and each failure exits with a message in
    ''' txtMessage.
    ''' </summary>
    Private Sub picUpdate_Click(eventSender As Object, eventArgs As EventArgs) Handles picUpdate.Click

        '   Process the update

        '   2018-08-11 H045 Update clicked
        '   2018-11-02 Fix notes clean error
        '   2019-11-14 Handle duration as number

        On Error Resume Next

        '   Clean out injection strings and troublesome quotes

        pszCleanString = Trim(txtNotes.Text)
        ' CleanTheString works on the shared pszCleanString, so the notes are copied in and the
        ' result is copied back before they are saved.
        CleanTheString()
        txtNotes.Text = pszCleanString

        '   Validate date

        pszH045Date = txtDate.Text & " " & txtTime.Text

        If Not IsDate(pszH045Date) Then
            pszErrorText = "H045-24 Date must be MM/DD/YYYY And time must be hh:mm"
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            Exit Sub
        Else

            '   No negative days, and compute interval to now

            pintH045Index = DateDiff(DateInterval.Minute, CDate(pszH045Date), Now())

            If Err.Number <> 0 Then
                pszErrorText = "H045-027 " & Err.Number & " " & Err.Description
                txtMessage.Text = pszErrorText
                WriteDiagnostics()
                Exit Sub
            End If

            If pintH045Index < 0 Then
                pszErrorText = "H045-30 date and time must be in the past"
                txtMessage.Text = pszErrorText
                WriteDiagnostics()
                Exit Sub
            End If

        End If

        ' IsNumeric accepts decimals, which CInt then rounds. For example, "2.7" is saved as 3 and
        ' "-5" is rejected.
        If IsNumeric(txtDuration.Text) Then
            If CInt(txtDuration.Text) < 0 Then
                pszErrorText = "H045-33 duration must be greater than or equal to 0"
                txtMessage.Text = pszErrorText
                WriteDiagnostics()
                Exit Sub
            End If
        Else
            pszErrorText = "H045-36 duration must be numeric"
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            Exit Sub
        End If

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        ' The user id is not changed. Only the start, duration, response and notes are rewritten
        ' for this event id.
        pszSQL = "UPDATE tblEvents SET dt_start = ?,"
        pszSQL += "int_duration = ?,"
        pszSQL += "cc_response = ?,"
        pszSQL += "ch_notes_text = ? "
        pszSQL += "WHERE ky_event_id = ?"

        Dim cmdUpdate As OleDbCommand = New OleDbCommand(pszSQL, cn)
        cmdUpdate.Parameters.Add("?", OleDbType.Date).Value = CDate(pszH045Date)
        cmdUpdate.Parameters.AddWithValue("?", CInt(txtDuration.Text))
        ' Sends an empty code when no response was ever loaded or selected.
        cmdUpdate.Parameters.AddWithValue("?", If(pszH045Response, ""))
        cmdUpdate.Parameters.AddWithValue("?", Trim(txtNotes.Text))
        cmdUpdate.Parameters.AddWithValue("?", CLng(txtEventID.Text))
        ' Stores the affected-row count. The message below depends only on Err, so an id that
        ' matches no row still reports success.
        pintH045Index = cmdUpdate.ExecuteNonQuery

        If Err.Number <> 0 Then
            pszErrorText = "H045-39 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H045-39 " & pszSQL
            WriteDiagnostics()
        Else
            txtMessage.Text = "H045-42 update successful"
        End If

        cn.Close()

    End Sub

    ''' <summary>
    ''' Runs EndTheApp when the window closes, then writes back the Cancel value read on entry.
    ''' </summary>
    Private Sub frmIMSH045_Closing(eventSender As Object, eventArgs As CancelEventArgs) _
        Handles Me.Closing

        '   Closing form

        Dim Cancel As Short = eventArgs.Cancel

        '   2018-08-08 Add close button handler

        EndTheApp()
        eventArgs.Cancel = Cancel

    End Sub

    Private Sub frmIMSH045_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick

        On Error Resume Next

        ' A right-click opens frmIMSH025 and passes this form's name and caption through its
        ' txtFrom box.
        If e.Button = MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()

            If Err.Number <> 0 Then
                pszErrorText = "H045-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If

        End If

    End Sub

End Class
