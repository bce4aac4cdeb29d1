' Lists one student's pain reports for a chosen body location over a date range. Each time the
' form is activated it recolours its controls, sets a default range ending today and fills the
' location list from PL common codes. It keeps each code in a parallel array, because the list
' shows only descriptions. Picking a location validates the dates and fills a four-column list
' view with matching pain events and their PS severity descriptions. Both queries open the shared
' connection, give up when the status is "none" and close it afterwards; errors go to diagnostics
' with H052 codes and to the message box.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.ComponentModel

Public Class frmIMSH052
    Inherits System.Windows.Forms.Form
	' form displays pain reports by location
	' contains student photo, name and ID
	' 12/10/16 changed font to Palatino Linotype
	'
	Dim pintH052Index As Integer
	''' <summary>
	''' Code of the selected location, set on each selection and bound as the last query parameter.
	''' </summary>
	Dim pszH052PainLocation As String
	''' <summary>
	''' Holds the code for each lstLocations entry at the same index; rebuilt from index zero on
	''' every activation.
	''' </summary>
	Dim arrPainLocations() As String
	'
	Private Sub frmIMSH052_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Sizing failures are ignored so the form still opens.
        On Error Resume Next
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        ' Matches the main form's size and icon and sits at the top-left corner, so it covers the
        ' main form exactly.
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon

    End Sub
    '
    Private Sub frmIMSH052_Activated(sender As Object, e As System.EventArgs) Handles MyBase.Activated
        '
        ' when form is opened
        '
        On Error Resume Next
        ' Activated fires every time the form regains focus, so the dates and location list are
        ' reset each time the user returns.
        pszErrorText = "H052-001 activated at  " & Now
        WriteDiagnostics()
        '
        Dim cm As OleDbCommand
        Dim rs As OleDbDataReader
        Dim pszStartDate As String
        '
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        txtMessage.Text = ""
        Me.BackColor = frmIMSH000.BackColor
        ' Labels take the label colour; read-only boxes and the event list take the disabled
        ' colour; editable boxes, navigation boxes and the location list take the enabled colour.
        lblEndDate.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblName.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblLocation.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblStartDate.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblStudentID.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lstEvents.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        lstLocations.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtStudentID.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtStudentName.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtEndDate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtStartDate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        '
        '
        pszStartDate = DateAdd(DateInterval.Day, -6, Now)
        ' The start is six days before now, so the default range covers seven days inclusive:
        ' activated on the 10th, it runs from the 4th to the 10th.
        txtStartDate.Text = FormatDateTime(CDate(pszStartDate), DateFormat.ShortDate)
        txtEndDate.Text = FormatDateTime(Now, DateFormat.ShortDate)
        ' Clear on a ListView removes its columns as well as its items, so the selection handler
        ' adds the columns again.
        lstEvents.Clear()
        lstLocations.Items.Clear()
        OpenLocalDatabaseConnection()
        ' With no connection the form stays open with an empty location list.
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        '
        ' load pain locations
        pszSQL = "SELECT cc_common_value,ch_common_desc FROM tblCommonCodes "
        ' OleDb binds ? placeholders by position, not by name, so the AddWithValue calls must
        ' follow the placeholder order.
        pszSQL &= "WHERE cc_common_type = 'PL' AND cc_language = ? "
        pszSQL &= "AND cc_common_value <> 'AA' "
        pszSQL &= "ORDER BY cc_common_value"
        cm = New OleDbCommand(pszSQL, cn)
        cm.Parameters.AddWithValue("@Language", pszDefaultLanguage)
        rs = cm.ExecuteReader
        ' Because of On Error Resume Next, failures are detected through Err.Number. On failure
        ' the error and the SQL are logged, the error is shown and the connection is closed.
        If Err.Number <> 0 Then
            pszErrorText = "H052-03 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H052-03 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        ' ReDim Preserve sets the upper bound to the current index on each row, so after the loop
        ' the array has exactly one code per list item.
        pintH052Index = 0
        If rs.HasRows Then
            Do While rs.Read
                lstLocations.Items.Add(Trim(rs.Item(1).ToString))
                ReDim Preserve arrPainLocations(pintH052Index)
                arrPainLocations(pintH052Index) = rs.Item(0).ToString
                pintH052Index = pintH052Index + 1
                ' Stops reading at the first failure while keeping the rows already added.
                If Err.Number <> 0 Then
                    pszErrorText = "H052-06 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H052-06 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            ' With no rows the list stays empty and the user sees the message.
            pszErrorText = "H052-09 no PL common codes found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H052-09 " & pszSQL
            WriteDiagnostics()
        End If
        rs.Close()
        cn.Close()
        '
        If Err.Number <> 0 Then
            pszErrorText = "H052-12 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
        '
    End Sub

    Private Sub lstLocations_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstLocations.SelectedIndexChanged
        '
        ' on selecting a pain location, get reports over the date range
        '
        Dim pintDays As Integer
        Dim cm As OleDbCommand
        Dim rs As OleDbDataReader
        Dim dTimeStamp As Date
        ' Indices 0 to 3 fill the Date, Time, Duration and Pain severity columns in order.
        Dim lvwValues(4) As String
        Dim lvItem As ListViewItem
        '
        On Error Resume Next
        txtMessage.Text = ""
        ' SelectedIndex is -1 when nothing is selected, for example after the list is cleared
        ' during activation.
        If lstLocations.SelectedIndex < 0 Then
            Exit Sub
        End If
        ' Turns the list position into the stored code, since the list holds only descriptions.
        pszH052PainLocation = arrPainLocations(lstLocations.SelectedIndex)
        '
        ' verify start date is a date
        If Not IsDate(txtStartDate.Text) Then
            txtMessage.Text = "H052-15 Start date should be MM/DD/YYYY "
            Exit Sub
        End If
        '
        ' verify end date is a date
        If Not IsDate(txtEndDate.Text) Then
            txtMessage.Text = "H052-18 end date should be MM/DD/YYYY "
            Exit Sub
        End If
        '
        ' get days between start and end dates
        ' if less than zero, dates are reversed
        pintDays = DateDiff(DateInterval.Day, CDate(txtStartDate.Text), CDate(txtEndDate.Text), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        If pintDays < 0 Then
            txtMessage.Text = "H052-21 Start date should be earlier than end date"
            Exit Sub
        End If
        '
        lstEvents.Clear()
        ' Widths are in pixels.
        lstEvents.Columns.Add("Date", 90, HorizontalAlignment.Right)
        lstEvents.Columns.Add("Time", 60, HorizontalAlignment.Right)
        lstEvents.Columns.Add("Duration", 90, HorizontalAlignment.Right)
        lstEvents.Columns.Add("Pain severity", 280, HorizontalAlignment.Left)
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        '
        ' select pain events
        pszSQL = "SELECT dt_start,int_duration,ch_common_desc "
        pszSQL &= "FROM tblCommonCodes,tblStudentPains "
        pszSQL &= "WHERE cc_common_type = 'PS' AND cc_language = ? "
        ' Links each pain row's level code to its PS description in the chosen language.
        pszSQL &= "AND cc_pain_level = cc_common_value "
        pszSQL &= "AND ky_student_ID = ? "
        pszSQL &= "AND dt_start <= ? "
        pszSQL &= "AND dt_start >= ? "
        pszSQL &= "AND cc_pain_location = ? "
        pszSQL &= "ORDER BY dt_start,ch_common_desc"
        cm = New OleDbCommand(pszSQL, cn)
        cm.Parameters.AddWithValue("@Language", pszDefaultLanguage)
        cm.Parameters.AddWithValue("@StudentID", CLng(txtStudentID.Text))
        ' The end is pushed to 23:59:59 and the start to midnight, so events at any time on either
        ' boundary day match. Parameters are added in placeholder order: language, student, end,
        ' start, location.
        cm.Parameters.AddWithValue("@EndDate", CDate(txtEndDate.Text & " 23:59:59"))
        cm.Parameters.AddWithValue("@StartDate", CDate(txtStartDate.Text & " 00:00:00"))
        cm.Parameters.AddWithValue("@Location", pszH052PainLocation)
        rs = cm.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H052-24 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H052-24 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If rs.HasRows Then
            Do While rs.Read
                ' dt_start supplies both the date and the time column.
                lvwValues(0) = FormatDateTime(CDate(rs.Item(0).ToString), DateFormat.ShortDate)
                lvwValues(1) = FormatDateTime(CDate(rs.Item(0).ToString), DateFormat.ShortTime)
                lvwValues(2) = Trim(rs.Item(1).ToString)
                lvwValues(3) = Trim(rs.Item(2).ToString)
                '
                lvItem = New ListViewItem(lvwValues)
                lstEvents.Items.Add(lvItem)
                '
                If Err.Number <> 0 Then
                    pszErrorText = "H052-27 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H052-27 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            ' Logged as well as shown, together with the SQL, to help trace empty results.
            pszErrorText = "H052-30 no pain reports for this student and location for this date range"
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H052-30 " & pszSQL
            WriteDiagnostics()
        End If
        rs.Close()
        cn.Close()
        '
        If Err.Number <> 0 Then
            pszErrorText = "H052-33 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    Private Sub frmIMSH052_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The cancel flag is written back unchanged, so closing this form always proceeds after
        ' EndTheApp.
        Dim Cancel As Short = eventArgs.Cancel
        '
        EndTheApp()
        '
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        ' The text boxes forward to the picture handlers, so clicking either control navigates the
        ' same way.
        Call picMenu_Click(picMenu, New System.EventArgs())
    End Sub
    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
        Call picPrior_Click(picPrior, New System.EventArgs())
    End Sub
	'
	Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
		' Hiding rather than closing keeps Closing and EndTheApp from running, and Activated
		' reloads the form when it is shown again.
		Me.Hide()
		frmIMSH000.Show()
	End Sub
    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
        Me.Hide()
        frmIMSH049.Show()
    End Sub
    '
    Private Sub frmIMSH052_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        ' runs if form is clicked
        '    display frmIMSH025 popup form
        ' left or right mouse responds
        '
        On Error Resume Next
        ' Only a right click opens frmIMSH025; txtFrom receives this form's name and caption.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H052-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
        '
    End Sub
End Class
