' Shows one student's pain reports for a date range in a list view and hands the student on to
' other forms. Each activation loads the pain-severity codes and descriptions into two parallel
' arrays sorted by code. FillThePainList then queries the reports joined to their location
' descriptions and finds each severity by binary search in those arrays. A third array keeps each
' row's record key in list order, so selecting a row gives the key passed to the update form.
' Routines run under On Error Resume Next and check Err.Number at set points, logging through
' pszErrorText and WriteDiagnostics.
Imports System.Data.OleDb
Imports System.ComponentModel

Public Class frmIMSH049
    ''' <summary>
    ''' Record key of the row most recently selected in lstEvents; picUpdate_Click passes it to
    ''' frmIMSH051.
    ''' </summary>
    Dim pintH049StudentPainID As Integer
    ''' <summary>
    ''' Shared counter: it indexes the severity arrays while they load and the key array while the
    ''' list fills, and is reset to 0 before each loop.
    ''' </summary>
    Dim pintH049Index As Integer
    ''' <summary>
    ''' Parallel to the rows of lstEvents: element n is the key of list row n, because both are
    ''' filled in the same loop in the same order.
    ''' </summary>
    Dim arrStudentPainIDs() As Long
    ''' <summary>
    ''' Severity codes in ascending order as returned by the query, which the binary search in
    ''' FillThePainList depends on.
    ''' </summary>
    Dim arrSeverityCodes() As String
    Dim arrSeverityDescs() As String

    ''' <summary>
    ''' Sizes the form to match the main menu form frmIMSH000 and puts it at the screen's top-left
    ''' corner.
    ''' </summary>
    Private Sub frmIMSH049_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load

        On Error Resume Next

        WindowState = FormWindowState.Normal
        Top = 0
        Left = 0
        Width = frmIMSH000.Width
        Height = frmIMSH000.Height
        Icon = frmIMSH000.Icon

    End Sub
    ''' <summary>
    ''' Runs each time the form gets focus, not only once. It therefore resets the date range,
    ''' reloads the severity arrays and refills the list on every return from another form.
    ''' </summary>
    Private Sub frmIMSH049_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        Dim dtTempDate As String

        On Error Resume Next

        pszErrorText = "H049-001 activated at  " & Now()
        WriteDiagnostics()

        WindowState = FormWindowState.Normal

        txtMessage.Text = ""
        BackColor = frmIMSH000.BackColor
        txtUpdate.Enabled = False
        picUpdate.Enabled = False

        lblEndDate.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblName.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblStartDate.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblStudentID.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)

        lstEvents.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtStudentID.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtStudentName.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        txtAdd.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtEndDate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtLocation.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtSeverity.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtStartDate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtUpdate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        ' Subtracting 6 days gives a default range of seven calendar days including today; a run
        ' on 3/10 shows 3/4 through 3/10.
        dtTempDate = DateAdd(DateInterval.Day, -6, Now())
        txtStartDate.Text = FormatDateTime(dtTempDate, DateFormat.ShortDate)
        txtEndDate.Text = FormatDateTime(Now(), DateFormat.ShortDate)
        ' Update stays off until a row is selected, so no stale key can be sent to the update
        ' form.
        picUpdate.Enabled = False
        txtUpdate.Enabled = False
        
        Call OpenLocalDatabaseConnection()
        ' If no connection could be opened, the form keeps the cleared fields and the list is not
        ' filled.
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        'WE NEED TO FILL THE ARRATS WITH SEVERITY CODES AND DESCRIPTIONS.

        pszSQL = "SELECT cc_common_value,ch_common_desc FROM tblCommonCodes "
        ' The ? placeholders are positional in OleDb, so parameters must be added in the same
        ' order as they appear in the SQL. The parameter names are not used for matching.
        pszSQL = pszSQL & "WHERE cc_common_type = 'PS' AND cc_language = ? "
        ' Code AA is left out of the lookup table.
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        pszSQL = pszSQL & "ORDER BY cc_common_value"

        cmd = New OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("@Language", pszDefaultLanguage)
        dr = cmd.ExecuteReader

        ' Under On Error Resume Next a failed ExecuteReader does not stop the routine, so this
        ' check must come before dr is used.
        If Err.Number <> 0 Then
            pszErrorText = "H049-03 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H049-03 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        pintH049Index = 0

        If dr.HasRows = True Then
            Do While dr.Read()

                ' ReDim Preserve grows each array by one element per row, and both arrays use the
                ' same index so a code and its description stay paired.
                ReDim Preserve arrSeverityCodes(pintH049Index)
                arrSeverityCodes(pintH049Index) = dr(0).ToString

                ReDim Preserve arrSeverityDescs(pintH049Index)
                arrSeverityDescs(pintH049Index) = dr(1).ToString

                pintH049Index += 1

                ' Err.Number stays set until it is cleared, so this also catches an error from any
                ' earlier step. On an error the loop stops and the remaining codes are not loaded.
                If Err.Number <> 0 Then
                    pszErrorText = "H049-06 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H049-06 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            pszErrorText = "H049-09 no PS common codes found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H049-09 " & pszSQL
            WriteDiagnostics()
        End If

        dr.Close()
        cn.Close()

        ' The severity arrays must be filled first, because FillThePainList looks up each row's
        ' severity in them.
        FillThePainList()

        If Err.Number <> 0 Then
            pszErrorText = "H049-12 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    ''' <summary>
    ''' Refills the list when the end date loses focus. Editing only the start date does not refill
    ''' the list until the end date is left or the form is activated again.
    ''' </summary>
    Private Sub txtEndDate_LostFocus(sender As Object, e As EventArgs) Handles txtEndDate.LostFocus

        On Error Resume Next

        FillThePainList()

        If Err.Number <> 0 Then
            pszErrorText = "H049-15 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub
    ''' <summary>
    ''' Checks the two dates, rebuilds the list columns, then runs one query for the student's
    ''' reports in the range. It adds one list row and one key per report.
    ''' </summary>
    Private Sub FillThePainList()
        Dim intDaysBetween As Integer
        Dim intSeverityIndex As Integer
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        Dim arrString(5) As String
        Dim viItem As ListViewItem

        On Error Resume Next

        If IsDate(txtStartDate.Text) = True Then
            'CONTINUE
        Else
            txtMessage.Text = "H049-18 Start date should be MM/DD/YYYY "
            Exit Sub
        End If

        If IsDate(txtEndDate.Text) = True Then
            'CONTINUE
        Else
            txtMessage.Text = "H049-21 end date should be MM/DD/YYYY "
            Exit Sub
        End If

        ' A negative day count means the start date is later than the end date; start 3/10 with
        ' end 3/4 gives -6 and is rejected. Equal dates give 0, which allows a single day.
        intDaysBetween = DateDiff(DateInterval.Day, CDate(txtStartDate.Text), CDate(txtEndDate.Text), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

        If intDaysBetween < 0 Then
            txtMessage.Text = "H049-24 Start date should be earlier than end date"
            Exit Sub
        End If

        ' ListView.Clear removes the columns as well as the items, so the five columns are added
        ' again on every fill.
        lstEvents.Clear()
        picUpdate.Enabled = False
        txtUpdate.Enabled = False
        lstEvents.Columns.Add("Date", 80, HorizontalAlignment.Right)
        lstEvents.Columns.Add("Time", 60, HorizontalAlignment.Right)
        lstEvents.Columns.Add("Duration", 80, HorizontalAlignment.Right)
        lstEvents.Columns.Add("Pain location", 240, HorizontalAlignment.Left)
        lstEvents.Columns.Add("Severity", 290, HorizontalAlignment.Left)

        Call OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        pszSQL = "SELECT dt_start,int_duration,ch_common_desc,cc_pain_level,"
        pszSQL = pszSQL & "ky_student_pain_id FROM tblCommonCodes,tblStudentPains "
        pszSQL = pszSQL & "WHERE cc_common_type = 'PL' AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_pain_location = cc_common_value "
        pszSQL = pszSQL & "AND ky_student_ID = ? "
        ' The end bound comes before the start bound here, so the end-date parameter must be added
        ' before the start-date parameter below.
        pszSQL = pszSQL & "AND dt_start <= ? "
        pszSQL = pszSQL & "AND dt_start >= ? "
        pszSQL = pszSQL & "ORDER BY dt_start,ch_common_desc"

        cmd = New OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("@Language", pszDefaultLanguage)
        ' CInt requires txtStudentID to hold a number; otherwise the error is caught by the Err
        ' check after ExecuteReader.
        cmd.Parameters.Add("@StudentID", OleDbType.Integer).Value = CInt(txtStudentID.Text)
        ' The bounds run from 00:00:00 on the start day through 23:59:59 on the end day. For
        ' example, a start of 3/4 and an end of 3/10 cover 3/4 00:00:00 to 3/10 23:59:59.
        cmd.Parameters.Add("@EndDate", OleDbType.Date).Value = CDate(txtEndDate.Text & " 23:59:59")
        cmd.Parameters.Add("@StartDate", OleDbType.Date).Value = CDate(txtStartDate.Text & " 00:00:00")
        dr = cmd.ExecuteReader

        If Err.Number <> 0 Then
            pszErrorText = "H049-27 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H049-27 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        pintH049Index = 0

        If dr.HasRows = True Then
            Do While dr.Read()

                ' The same timestamp, dt_start, is split into a date column and a time-of-day
                ' column.
                arrString(0) = FormatDateTime(dr(0).ToString, DateFormat.ShortDate)
                arrString(1) = FormatDateTime(dr(0).ToString, DateFormat.ShortTime)
                arrString(2) = Trim(dr(1).ToString)
                arrString(3) = Trim(dr(2).ToString)

                intSeverityIndex = -1
                ' BinarySearch returns a negative number when the code is absent. It gives correct
                ' results only while arrSeverityCodes stays in ascending order, which comes from
                ' the ORDER BY on cc_common_value.
                intSeverityIndex = Array.BinarySearch(arrSeverityCodes, Trim(dr(3).ToString))

                If intSeverityIndex < 0 Then
                    pszErrorText = "H049-30 Pain Severity (PS) code not found for " & dr(3).ToString
                    ' When no description is found, the raw severity code is shown, so the row is
                    ' still listed.
                    arrString(4) = Trim(dr(3).ToString)
                    WriteDiagnostics()
                Else
                    arrString(4) = arrSeverityDescs(intSeverityIndex)
                End If

                viItem = New ListViewItem(arrString)
                lstEvents.Items.Add(viItem)

                ' The key is stored after the row is added and at the same index, which keeps row
                ' n of the list matched to arrStudentPainIDs(n).
                ReDim Preserve arrStudentPainIDs(pintH049Index)
                arrStudentPainIDs(pintH049Index) = CInt(dr(4).ToString)

                pintH049Index += 1

                If Err.Number <> 0 Then
                    pszErrorText = "H049-33 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H049-33 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If

            Loop
        Else
            ' With no rows, the list keeps only its column headers and the key array is not
            ' changed.
            pszErrorText = "H049-36 no pain reports for this student for this date range"
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H049-36 " & pszSQL
            WriteDiagnostics()
        End If

        dr.Close()
        cn.Close()

        If Err.Number <> 0 Then
            pszErrorText = "H049-39 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    Private Sub lstEvents_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstEvents.SelectedIndexChanged

        On Error Resume Next

        ' SelectedIndexChanged also fires when the selection is cleared, and then there is no row
        ' to read.
        If lstEvents.SelectedItems.Count < 1 Then
            Exit Sub
        End If

        picUpdate.Enabled = True
        txtUpdate.Enabled = True
        ' The selected row's position in the list is used directly as the index into
        ' arrStudentPainIDs.
        pintH049StudentPainID = arrStudentPainIDs(lstEvents.SelectedIndices(0))

        If Err.Number <> 0 Then
            pszErrorText = "H049-66 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    Private Sub frmIMSH049_Closing(eventSender As Object, eventArgs As CancelEventArgs) Handles Me.Closing
        ' The current Cancel value is kept and written back after EndTheApp runs.
        Dim Cancel As Short = eventArgs.Cancel
        Call EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' The caption click and the picture click share one action, so each pair behaves as a single
    ''' button; the same holds for the four handlers below.
    ''' </summary>
    Private Sub txtAdd_Click(eventSender As Object, eventArgs As EventArgs) Handles txtAdd.Click
        picAdd_Click(picAdd, New System.EventArgs())
    End Sub
    Private Sub txtLocation_Click(eventSender As Object, eventArgs As EventArgs) Handles txtLocation.Click
        picLocation_Click(picLocation, New System.EventArgs())
    End Sub
    Private Sub txtMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub
    Private Sub txtSeverity_Click(eventSender As Object, eventArgs As EventArgs) Handles txtSeverity.Click
        picSeverity_Click(picSeverity, New System.EventArgs())
    End Sub
    Private Sub txtUpdate_Click(eventSender As Object, eventArgs As EventArgs) Handles txtUpdate.Click
        picUpdate_Click(picUpdate, New System.EventArgs())
    End Sub
    Private Sub picAdd_Click(eventSender As Object, eventArgs As EventArgs) Handles picAdd.Click
        ' The form is hidden, not closed, so it stays loaded and its Activated handler refreshes
        ' it when shown again.
        Hide()
        frmIMSH050.txtStudentID.Text = Trim(txtStudentID.Text)
        frmIMSH050.txtStudentName.Text = Trim(txtStudentName.Text)
        frmIMSH050.Show()
    End Sub
    Private Sub picLocation_Click(eventSender As Object, eventArgs As EventArgs) Handles picLocation.Click
        Hide()
        frmIMSH052.txtStudentID.Text = Trim(txtStudentID.Text)
        frmIMSH052.txtStudentName.Text = Trim(txtStudentName.Text)
        frmIMSH052.Show()
    End Sub
    Private Sub picMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles picMenu.Click
        Hide()
        frmIMSH000.Show()
    End Sub
    Private Sub picSeverity_Click(eventSender As Object, eventArgs As EventArgs) Handles picSeverity.Click
        Hide()
        frmIMSH053.txtStudentID.Text = Trim(txtStudentID.Text)
        frmIMSH053.txtStudentName.Text = Trim(txtStudentName.Text)
        frmIMSH053.Show()
    End Sub
    Private Sub picUpdate_Click(eventSender As Object, eventArgs As EventArgs) Handles picUpdate.Click
        Hide()
        frmIMSH051.txtStudentID.Text = Trim(txtStudentID.Text)
        frmIMSH051.txtStudentName.Text = Trim(txtStudentName.Text)
        ' The key comes from the most recent row selection; picUpdate is enabled only after a row
        ' is selected.
        frmIMSH051.txtStudentPainID.Text = pintH049StudentPainID
        frmIMSH051.Show()
    End Sub

    Private Sub frmIMSH049_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick

        On Error Resume Next

        ' A right-click opens frmIMSH025 and passes this form's name and caption in its txtFrom
        ' field.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H049-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub
End Class
