' Lists one student's pain events of a chosen severity within a date range. Load sizes the form to
' match frmIMSH000. Each activation resets the colours and the default dates, then fills the
' severity list from 'PS' common codes in the default language. It keeps each code in
' arrPainSeverities at the same position as its list entry. Choosing a severity checks the dates,
' queries the student's pains joined to 'PL' location descriptions, and fills the event list.
' Errors are written to pszErrorText and logged through WriteDiagnostics, and each query closes
' the shared connection before leaving.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Public Class frmIMSH053
    Inherits System.Windows.Forms.Form


    '---------------------------------------------------------------------------------------
    ' Module	 	: IMSH053
    ' Description	: choose pain report for individual student by pain severity
    '---------------------------------------------------------------------------------------

    'revisions
    ' 09/06/12 form created and tested/debugged
    Dim pintH053Index As Integer ' court of common codes
    ''' <summary>
    ''' Code of the selected severity, taken from arrPainSeverities by list position and passed as
    ''' the pain-level query parameter.
    ''' </summary>
    Dim pszH053PainSeverity As String
    ''' <summary>
    ''' Entry i holds the code for lstSeverities item i; both are filled in the same loop, so that
    ''' order must be kept for index lookups to stay correct.
    ''' </summary>
    Dim arrPainSeverities() As String ' array of pain severity common codes and descriptions




    ''' <summary>
    ''' Failures here are ignored because of On Error Resume Next; the form is pinned to the top
    ''' left with the main form's size and icon.
    ''' </summary>
    Private Sub frmIMSH053_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        '   only screen resolution that works is 1024 by 768 pixels
        WindowState = System.Windows.Forms.FormWindowState.Normal
        Top = 0
        Left = 0
        Width = frmIMSH000.Width
        Height = frmIMSH000.Height
        Icon = frmIMSH000.Icon
    End Sub

    ''' <summary>
    ''' Runs every time the form gains focus, so returning to it resets the dates, empties the
    ''' events and reloads the severities, losing any earlier selection.
    ''' </summary>
    Private Sub frmIMSH053_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        On Error Resume Next
        pszErrorText = "H053-001 activated at  " & Now
        WriteDiagnostics()

        WindowState = FormWindowState.Normal ' restore form to normal state in case user minimized form

        txtMessage.Text = ""

        Me.BackColor = frmIMSH000.BackColor
        ' Labels take the shared label colour; below, read-only fields take the disabled colour
        ' and editable ones the enabled colour.
        lblEndDate.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblName.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblSeverity.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblStartDate.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblStudentID.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)

        lstEvents.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        lstSeverities.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtStudentID.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtStudentName.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        txtEndDate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtStartDate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        'display pain events for individual student and pain severity selected by user for the 
        '...date range 

        Dim dtmDefaultStartDate As String ' 1 week before current date
        ' Going back six days gives a seven-day window that includes today; if today is the 15th,
        ' the range is the 9th to the 15th.
        dtmDefaultStartDate = DateAdd(DateInterval.Day, -6, Now)

        txtStartDate.Text = FormatDateTime(dtmDefaultStartDate, DateFormat.ShortDate)
        txtEndDate.Text = FormatDateTime(Now, DateFormat.ShortDate)

        ' Clearing the ListView also removes its columns, which the selection handler re-adds;
        ' clearing the severities can raise SelectedIndexChanged, which the guard in that handler
        ' absorbs.
        lstEvents.Clear()
        lstSeverities.Items.Clear()

        Dim cmdPain As System.Data.OleDb.OleDbCommand
        Dim drwPain As System.Data.OleDb.OleDbDataReader

        ' If no connection could be opened, loading stops and the severity list stays empty.
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub

        pszSQL = "SELECT cc_common_value,ch_common_desc FROM tblCommonCodes "
        ' OleDb placeholders are positional, so the parameters must be added in the same order as
        ' the question marks appear.
        pszSQL = pszSQL & "WHERE cc_common_type = 'PS' AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        pszSQL = pszSQL & "ORDER BY cc_common_value"
        cmdPain = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
        ' Concatenating with an empty string turns a Nothing language into an empty string.
        cmdPain.Parameters.AddWithValue("@language", "" & pszDefaultLanguage)
        drwPain = cmdPain.ExecuteReader
        ' With On Error Resume Next, a failed query is only noticed by checking Err.Number; the
        ' connection is closed before leaving.
        If Err.Number <> 0 Then
            pszErrorText = "H053-03 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H053-03 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        '  populate pain severities listbox
        pintH053Index = 0
        If drwPain.HasRows = True Then
            Do While drwPain.Read

                lstSeverities.Items.Add(Trim(drwPain(1).ToString))

                ' The array grows by one slot per row, keeping earlier codes.
                ReDim Preserve arrPainSeverities(pintH053Index)
                arrPainSeverities(pintH053Index) = drwPain(0).ToString
                pintH053Index = pintH053Index + 1
                ' Stops reading at the first row that raises an error.
                If Err.Number <> 0 Then
                    pszErrorText = "H053-06 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H053-06 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            ' No severity codes means an empty list, so no report can be chosen.
            pszErrorText = "H053-09 no PS common codes found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H053-09 " & pszSQL
            WriteDiagnostics()
        End If
        drwPain.Close()
        cn.Close()
        ' Reports any error left after closing the reader and the connection.
        If Err.Number <> 0 Then
            pszErrorText = "H053-12 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Runs the report whenever a severity is picked.
    ''' </summary>
    Private Sub lstSeverities_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSeverities.SelectedIndexChanged

        Dim drwPain As OleDbDataReader
        Dim intDayCount As Integer ' number of days between start and end date
        Dim cmdPain As OleDbCommand
        Dim szPainDetails(4) As String
        Dim lvwPainControl As System.Windows.Forms.ListViewItem


        On Error Resume Next

        ' SelectedIndex is -1 when the list is cleared, which would index outside the array.
        If lstSeverities.SelectedIndex < 0 Then Exit Sub ' list was cleared, nothing selected

        pszH053PainSeverity = arrPainSeverities(lstSeverities.SelectedIndex)
        txtMessage.Text = ""

        'validate start date and end date
        If Not (IsDate(txtStartDate.Text)) Then
            txtMessage.Text = "H053-15 Start date should be MM/DD/YYYY "
            Exit Sub
        End If
        If Not (IsDate(txtEndDate.Text)) Then
            txtMessage.Text = "H053-18 end date should be MM/DD/YYYY "
            Exit Sub
        End If

        ' A count of zero is accepted, so equal start and end dates give a single-day report; for
        ' example, 3/1 to 3/1 counts 0 and passes.
        intDayCount = DateDiff(DateInterval.Day, CDate(txtStartDate.Text), CDate(txtEndDate.Text))
        If intDayCount < 0 Then
            txtMessage.Text = "H053-21 Start date should be earlier than end date"
            Exit Sub
        End If

        lstEvents.Clear()
        ' Columns must be re-added because Clear removed them along with the rows.
        lstEvents.Columns.Add("Date", 90, HorizontalAlignment.Right)
        lstEvents.Columns.Add("Time", 60, HorizontalAlignment.Right)
        lstEvents.Columns.Add("Duration", 90, HorizontalAlignment.Right)
        lstEvents.Columns.Add("Pain location", 280, HorizontalAlignment.Left)

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub

        'get details for selected pain event
        pszSQL = "SELECT dt_start,int_duration,ch_common_desc "
        pszSQL = pszSQL & "FROM tblCommonCodes,tblStudentPains "
        ' Joins each pain to its 'PL' location description; pains whose location has no
        ' description in the default language are not returned.
        pszSQL = pszSQL & "WHERE cc_common_type = 'PL' AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_pain_location = cc_common_value "
        pszSQL = pszSQL & "AND ky_student_ID = ? "
        pszSQL = pszSQL & "AND dt_start <= ? "
        pszSQL = pszSQL & "AND dt_start >= ? "
        pszSQL = pszSQL & "AND cc_pain_level = ? "
        pszSQL = pszSQL & "ORDER BY dt_start,ch_common_desc"

        cmdPain = New OleDbCommand(pszSQL, cn)
        cmdPain.Parameters.AddWithValue("@language", "" & pszDefaultLanguage)
        cmdPain.Parameters.AddWithValue("@studentID", Trim(txtStudentID.Text))
        ' Extending the end date to 23:59:59 and the start date to 00:00:00 takes in every event
        ' on both boundary days; end is added before start to match the order of the placeholders.
        cmdPain.Parameters.AddWithValue("@endDate", CDate(txtEndDate.Text & " 23:59:59"))
        cmdPain.Parameters.AddWithValue("@startDate", CDate(txtStartDate.Text & " 00:00:00"))
        cmdPain.Parameters.AddWithValue("@painLevel", "" & pszH053PainSeverity)
        drwPain = cmdPain.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H053-24 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H053-24 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If


        If drwPain.HasRows Then
            Do While drwPain.Read
                'populate the listview control with the pain details
                szPainDetails(0) = FormatDateTime((CDate(drwPain(0).ToString)), DateFormat.ShortDate)
                szPainDetails(1) = FormatDateTime((CDate(drwPain(0).ToString)), DateFormat.ShortTime)
                szPainDetails(2) = Trim(drwPain(1).ToString)
                szPainDetails(3) = Trim(drwPain(2).ToString)

                ' Each row becomes one list entry with date, time, duration and location columns.
                lvwPainControl = New ListViewItem(szPainDetails)
                lstEvents.Items.Add(lvwPainControl)

                If Err.Number <> 0 Then
                    pszErrorText = "H053-27 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H053-27 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            ' An empty result is shown as a message and leaves the list with headers only.
            pszErrorText = "H053-30 no pain reports for this student and severity for this date range"
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H053-30 " & pszSQL
            WriteDiagnostics()
        End If
        drwPain.Close()
        cn.Close()
        If Err.Number <> 0 Then
            pszErrorText = "H053-33 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub


    ''' <summary>
    ''' Closing this form hands off to EndTheApp; the Cancel value read beforehand is written back
    ''' unchanged.
    ''' </summary>
    Private Sub frmIMSH053_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim Cancel As Short = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' The caption boxes forward to the picture handlers so both act alike.
    ''' </summary>
    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub

    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
        picPrior_Click(picPrior, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Hiding instead of closing keeps the instance and does not trigger the Closing handler;
    ''' Activated runs again when the form is shown.
    ''' </summary>
    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        Me.Hide()
        frmIMSH000.Show()
    End Sub

    ''' <summary>
    ''' Returns to frmIMSH049.
    ''' </summary>
    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
        Me.Hide()
        frmIMSH049.Show()
    End Sub

    Private Sub frmIMSH053_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        On Error Resume Next

        ' A right click opens frmIMSH025 with this form's name and caption in its txtFrom field.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H053-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub

End Class
