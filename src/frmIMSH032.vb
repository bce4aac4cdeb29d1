' Lists the logged-in user's events with their response descriptions in a date range, optionally
' narrowed to one response code, and lets the user delete an event, pass it to frmIMSH045 for
' update, or append every event to a comma-separated text file. Each activation fills lstResponses
' and the parallel arrResponses code array, sets the default range, and calls FillTheEventsList.
' FillTheEventsList rebuilds lstEvents together with arrNotes and arrEventIDs, whose entries match
' the list rows by position. Selecting a row stores its ID in pintH032EventID, which the delete
' and update handlers read. Each database step opens the shared cn through
' OpenLocalDatabaseConnection and closes it again.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports System.ComponentModel
Partial Public Class frmIMSH032
    Inherits System.Windows.Forms.Form
    '--------------------------------------------------------
    '  view responses
    '--------------------------------------------------------
    Dim pintH032Index As Integer
    ''' <summary>
    ''' Key of the last selected event row. Row selection sets it, and the delete and update
    ''' handlers read it.
    ''' </summary>
    Dim pintH032EventID As Long
    Dim pszH032ExportLine As String
    ''' <summary>
    ''' The from and to bounds are built from the date boxes with a time appended, and they are
    ''' checked with IsDate before any query uses them.
    ''' </summary>
    Dim pszH032FromDate As String
    ''' <summary>
    ''' Response code filter. It applies only when its trimmed length is exactly 2, so an empty
    ''' value lists every response.
    ''' </summary>
    Dim pszH032Response As String
    Dim pszH032ToDate As String
    ''' <summary>
    ''' Wraps the shared fs stream while an export runs, and WriteAnExportLine writes through it.
    ''' </summary>
    Dim ExportText As StreamWriter
    ''' <summary>
    ''' Holds the cc_common_value code for each lstResponses item, at the same index as that item.
    ''' </summary>
    Dim arrResponses() As String
    ''' <summary>
    ''' arrNotes and arrEventIDs match lstEvents rows by position and are rebuilt on every
    ''' FillTheEventsList call.
    ''' </summary>
    Dim arrNotes() As String
    Dim arrEventIDs() As Long
    ' Summary:
    ' POST: procedure sets menu screen's location and appearance
    Private Sub frmIMSH032_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With Resume Next, the form still opens if copying the menu form's size or icon fails.
        On Error Resume Next
        WindowState = System.Windows.Forms.FormWindowState.Normal
        Top = 0
        Left = 0
        Width = frmIMSH000.Width
        Height = frmIMSH000.Height
        Icon = frmIMSH000.Icon
    End Sub
    '--------------------------------------------------------
    '  initialize
    '--------------------------------------------------------
    ' Summary:
    ' PRE: being accessed from the menu screen
    ' POST: procedure reads a list of responses from the database
    Private Sub frmIMSH032_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated
        ' Errors do not stop the handler. A failure is reported only at the next Err.Number check,
        ' so a failing step can surface under a later code.
        On Error Resume Next
        pszErrorText = "H032-01 activated at = " & Now
        WriteDiagnostics()
        txtMessage.Text = ""
        BackColor = frmIMSH000.BackColor
        lblFrom.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblResponse.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblTo.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lstEvents.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstResponses.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        chkFilter.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtDelete.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtExport.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtFromDate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtToDate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtUpdate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtNotes.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        ' Activated fires every time the form regains focus, for example on return from
        ' frmIMSH045, so both lists are rebuilt each time.
        lstResponses.Items.Clear()
        OpenLocalDatabaseConnection()
        ' A status of "none" means no connection. The handler then leaves the response list empty
        ' and the dates unchanged.
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        ' Reads the RE codes in the user's language, except AA, sorted by description. The
        ' description is shown and the code is stored.
        pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_common_type = 'RE' "
        pszSQL = pszSQL & "AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        pszSQL = pszSQL & "ORDER BY ch_common_desc"
        Dim cmd As New OleDbCommand(pszSQL, cn)
        ' A Nothing language is sent as an empty string so the parameter always has a value.
        cmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        ' A failed ExecuteReader logs the error and the SQL as two diagnostic lines, then closes
        ' cn before leaving.
        If Err.Number <> 0 Then
            pszErrorText = "H032-003 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H032-003 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If dr.HasRows Then
            pintH032Index = 0
            Do While dr.Read() = True
                lstResponses.Items.Add(Trim(dr.Item(0).ToString))
                ' Growing the array by one per row keeps arrResponses(i) aligned with lstResponses
                ' item i, because both are filled in the same read order.
                ReDim Preserve arrResponses(pintH032Index)
                arrResponses(pintH032Index) = Trim(dr.Item(1).ToString)
                pintH032Index = pintH032Index + 1
                ' The first error stops reading, and any items already added stay in the list.
                If Err.Number <> 0 Then
                    pszErrorText = "H032-006 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H032-006 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            pszErrorText = "H032-009 No RE common codes found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H032-009 " & pszSQL
            WriteDiagnostics()
            ' Clears any pending error so the final H032-012 check reports only failures from the
            ' steps after this one.
            Err.Clear()
        End If
        dr.Close()
        cn.Close()
        ' Resets the response filter on each activation, so the first fill shows every response.
        pszH032Response = ""
        txtToDate.Text = FormatDateTime(Now, DateFormat.ShortDate)
        ' Under Option Strict Off, the Date from DateAdd is stored as text and converted back with
        ' CDate. With pintResponseDays = 30, the from box shows the date 30 days before today.
        Dim pszXOldDate As String = DateAdd(DateInterval.Day, -1 * pintResponseDays, Now)
        txtFromDate.Text = FormatDateTime(CDate(pszXOldDate), DateFormat.ShortDate)
        FillTheEventsList()
        txtDelete.Enabled = False
        picDelete.Enabled = False
        txtUpdate.Enabled = False
        picUpdate.Enabled = False
        If Err.Number <> 0 Then
            pszErrorText = "H032-012 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    '--------------------------------------------------------
    '  handle changes in selected response and filter button
    '--------------------------------------------------------
    ' Summary:
    ' PRE: user user selected a response from the list
    ' POST: a list of events sorted in reverse date order is displayed
    Private Sub lstResponses_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstResponses.SelectedIndexChanged
        On Error Resume Next
        txtMessage.Text = ""
        ' If the selection is cleared, SelectedIndex is -1 and this index fails. The filter keeps
        ' its old value, the list is still refilled, and H032-015 is logged. Choosing a response
        ' filters at once, whether or not chkFilter is checked.
        pszH032Response = arrResponses(lstResponses.SelectedIndex)
        FillTheEventsList()
        If Err.Number <> 0 Then
            pszErrorText = "H032-015 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    ' Summary:
    ' PRE: user user clicked the filter button
    ' POST: a list of events limited to the selected response & sorted in reverse date order is displayed
    Private Sub chkFilter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkFilter.Click
        On Error Resume Next
        txtMessage.Text = ""
        ' Checking the box filters by the selected response, if any. Unchecking it clears the
        ' response filter and reloads.
        If chkFilter.Checked = False Then
            pszH032Response = ""
            FillTheEventsList()
        ElseIf lstResponses.SelectedIndex >= 0 Then
            pszH032Response = arrResponses(lstResponses.SelectedIndex)
            FillTheEventsList()
        End If
        If Err.Number <> 0 Then
            pszErrorText = "H032-018 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    ''' <summary>
    ''' Validates the date boxes, then reloads lstEvents and its parallel arrays with the user's
    ''' events in the range, newest first. The optional response filter applies as well.
    ''' </summary>
    Private Sub FillTheEventsList()
        ' Upper bound 5 gives six elements, and indexes 0 to 4 fill the five columns added below.
        Dim arrColumns(5) As String
        On Error Resume Next
        txtNotes.Text = ""
        txtMessage.Text = ""
        ' ListView.Clear removes the columns as well as the items, so the columns are added again
        ' on each call and never pile up.
        lstEvents.Clear()
        txtDelete.Enabled = False
        picDelete.Enabled = False
        txtUpdate.Enabled = False
        picUpdate.Enabled = False
        lstEvents.Columns.Add("Date", 105, HorizontalAlignment.Left)
        lstEvents.Columns.Add("Time", 65, HorizontalAlignment.Left)
        lstEvents.Columns.Add("Duration", 90, HorizontalAlignment.Left)
        lstEvents.Columns.Add("Response", 150, HorizontalAlignment.Left)
        lstEvents.Columns.Add("Notes", 117, HorizontalAlignment.Left)
        ' The from bound starts at midnight, so an event stamped exactly 00:00:00 on the from date
        ' is listed.
        pszH032FromDate = txtFromDate.Text & " 00:00:00"
        ' On a validation failure the list keeps only its headers and the message is shown. The
        ' parallel arrays are left alone, but with no rows listed nothing can index them.
        If IsDate(pszH032FromDate) Then
        Else
            pszErrorText = "H032-21 from date must be MM/DD/YYYY"
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            Exit Sub
        End If
        pszH032ToDate = txtToDate.Text & " 23:59:59"
        If IsDate(pszH032ToDate) Then
        Else
            pszErrorText = "H032-24 to date must be MM/DD/YYYY"
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            Exit Sub
        End If
        ' The result is the count of minute boundaries between the bounds. For the same date on
        ' both sides it is 1439 (00:00:00 to 23:59:59), so a one-day range passes. Only a from
        ' date after the to date gives a negative value.
        pintH032Index = DateDiff(DateInterval.Minute, CDate(pszH032FromDate), CDate(pszH032ToDate))
        If pintH032Index < 0 Then
            pszErrorText = "H032-27 from date must be less than to date"
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            Exit Sub
        End If
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        ' Joins each event to its response description in the user's language, keeping events
        ' whose start falls within the bounds, inclusive at both ends.
        pszSQL = "SELECT dt_start,int_duration,ch_common_desc,ch_notes_text,ky_event_id "
        pszSQL = pszSQL & "FROM tblEvents,tblCommonCodes "
        pszSQL = pszSQL & "WHERE ky_user_id = ? "
        pszSQL = pszSQL & "AND cc_response = cc_common_value "
        pszSQL = pszSQL & "AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_type = 'RE' "
        pszSQL = pszSQL & "AND dt_start >= ? "
        pszSQL = pszSQL & "AND dt_start <= ? "
        ' The response clause is added only for a two-character code. The matching parameter below
        ' must use the same test, because OleDb binds ? markers by position.
        If Len(Trim(pszH032Response)) = 2 Then
            pszSQL = pszSQL & "AND cc_response = ? "
        End If
        pszSQL = pszSQL & "ORDER BY dt_start DESC"
        Dim cmd As New OleDbCommand(pszSQL, cn)
        ' Parameters are added in marker order: user ID, language, from, to, then the optional
        ' response code.
        cmd.Parameters.Add("?", OleDbType.Integer).Value = pintLoggedUserID
        cmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        cmd.Parameters.Add("?", OleDbType.Date).Value = CDate(pszH032FromDate)
        cmd.Parameters.Add("?", OleDbType.Date).Value = CDate(pszH032ToDate)
        If Len(Trim(pszH032Response)) = 2 Then
            cmd.Parameters.AddWithValue("?", pszH032Response)
        End If
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H032-30" & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H032-30 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        ' Restarting at 0 makes the first row's ReDim Preserve cut down any array left longer by
        ' an earlier fill. When rows are returned, the arrays end with exactly one entry per row.
        pintH032Index = 0
        If dr.HasRows Then
            Do While dr.Read() = True
                ' dt_start is read once as text and split into a short date column and a short
                ' time column.
                arrColumns(0) = FormatDateTime(CDate(dr.Item(0).ToString), DateFormat.ShortDate)
                arrColumns(1) = FormatDateTime(CDate(dr.Item(0).ToString), DateFormat.ShortTime)
                arrColumns(2) = Trim(dr.Item(1).ToString)
                arrColumns(3) = Trim(dr.Item(2).ToString)
                arrColumns(4) = Trim(dr.Item(3).ToString)
                Dim newGroup As New ListViewItem(arrColumns)
                lstEvents.Items.Add(newGroup)
                ReDim Preserve arrNotes(pintH032Index)
                arrNotes(pintH032Index) = Trim(dr.Item(3).ToString)
                ReDim Preserve arrEventIDs(pintH032Index)
                arrEventIDs(pintH032Index) = CLng(dr.Item(4).ToString)
                pintH032Index = pintH032Index + 1
                ' The first error stops reading, and the rows already listed stay.
                If Err.Number <> 0 Then
                    pszErrorText = "H032-33 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H032-33 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            ' This message also appears when the date range or the response filter excludes every
            ' event, not only when the user has none.
            pszErrorText = "H032-36 no logged events for this user " & pintLoggedUserID
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H032-36 " & pszSQL
            WriteDiagnostics()
        End If
        dr.Close()
        cn.Close()
        If Err.Number <> 0 Then
            pszErrorText = "H032-39 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    '--------------------------------------------------------
    '  handle selecting and deleting a event in the list
    '--------------------------------------------------------
    ' Summary:
    ' PRE: a single row in the list is selected
    ' POST: the appropriate delete and update buttons are enabled
    Private Sub lstEvents_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstEvents.SelectedIndexChanged
        On Error Resume Next
        ' A deselect also raises this event with no selection. The buttons are disabled then, and
        ' pintH032EventID keeps the last selected row's ID.
        If lstEvents.SelectedItems.Count < 1 Then
            txtDelete.Enabled = False
            picDelete.Enabled = False
            txtUpdate.Enabled = False
            picUpdate.Enabled = False
            Exit Sub
        End If
        txtDelete.Enabled = True
        picDelete.Enabled = True
        txtUpdate.Enabled = True
        picUpdate.Enabled = True
        ' SelectedIndices(0) is the row position, and it indexes the arrays because they were
        ' filled in row order.
        txtNotes.Text = arrNotes(lstEvents.SelectedIndices(0))
        pintH032EventID = arrEventIDs(lstEvents.SelectedIndices(0))
        If Err.Number <> 0 Then
            pszErrorText = "H032-42 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    ''' <summary>
    ''' The text labels run the same handlers as their picture buttons, so both behave the same way.
    ''' </summary>
    Private Sub txtDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDelete.Click
        picDelete_Click(picDelete, New System.EventArgs())
    End Sub
    Private Sub txtExport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtExport.Click
        picExport_Click(picExport, New System.EventArgs())
    End Sub
    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub
    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
        picPrior_Click(picPrior, New System.EventArgs())
    End Sub
    Private Sub txtUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUpdate.Click
        picUpdate_Click(picUpdate, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' Deletes the event named by pintH032EventID, reports the result, and reloads the list.
    ''' </summary>
    Private Sub picDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picDelete.Click
        On Error Resume Next
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        pszSQL = "DELETE FROM tblEvents WHERE ky_event_id = ?"
        Dim cmd As New OleDbCommand(pszSQL, cn)
        cmd.Parameters.Add("?", OleDbType.Integer).Value = pintH032EventID
        cmd.ExecuteNonQuery()
        If Err.Number <> 0 Then
            pszErrorText = "H032-45 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H032-45 " & pszSQL
            WriteDiagnostics()
        Else
            pszErrorText = "H032-48 event ID " & pintH032EventID & " deleted"
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
        End If
        cn.Close()
        ' The deleted row's ID is no longer valid, so delete and update stay disabled until
        ' another row is selected.
        txtDelete.Enabled = False
        picDelete.Enabled = False
        txtUpdate.Enabled = False
        picUpdate.Enabled = False
        ' FillTheEventsList blanks txtMessage first. Saving the text here keeps the delete result
        ' visible unless the reload posts its own message, such as H032-36, which then wins.
        Dim pszH032Message As String = txtMessage.Text
        FillTheEventsList()
        If txtMessage.Text = "" Then txtMessage.Text = pszH032Message
        Exit Sub
    End Sub
    '--------------------------------------------------------
    '  handle export and other commands
    '--------------------------------------------------------
    ' Summary:
    ' PRE: the export icon is clicked
    ' POST: the list of events is appended to the user's export text file
    Private Sub picExport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picExport.Click
        ' Appends a header and then every event of the user to Exports\Responses_H032.txt under
        ' pszFilePath. The file is created if it is missing.
        On Error Resume Next
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        pintH032Index = 0
        Dim pszExportFile As String = pszFilePath & "\Exports\Responses_H032.txt"
        If My.Computer.FileSystem.FileExists(pszExportFile) Then
            ' fs is declared outside this class, and the StreamWriter below wraps it.
            fs = New FileStream(pszExportFile, FileMode.Append, FileAccess.Write)
            If Err.Number <> 0 Then
                pszErrorText = "H032-51 This user is not authorized to open " & pszExportFile & " for writing " & Err.Number & " " & Err.Description
                txtMessage.Text = pszErrorText
                WriteDiagnostics()
                Exit Sub
            End If
        Else
            fs = New FileStream(pszExportFile, FileMode.Create, FileAccess.Write)
            If Err.Number <> 0 Then
                pszErrorText = "H032-54 This user is not authorized to create " & pszExportFile & " for writing " & Err.Number & " " & Err.Description
                txtMessage.Text = pszErrorText
                WriteDiagnostics()
                Exit Sub
            End If
        End If
        ExportText = New StreamWriter(fs)
        If Err.Number <> 0 Then
            pszErrorText = "H032-57 " & Err.Number & " " & Err.Description
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            Exit Sub
        End If
        ' The header is a title line, a blank line, a column line and another blank line. Data
        ' lines end with a comma, like the column line.
        pszH032ExportLine = "RESPONSES,BY," & pszLoggedUser
        WriteAnExportLine()
        pszH032ExportLine = " "
        WriteAnExportLine()
        pszH032ExportLine = "Date,Time,Response,Duration,Notes,"
        WriteAnExportLine()
        pszH032ExportLine = " "
        WriteAnExportLine()
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            ExportText.Close()
            Exit Sub
        End If
        ' Ignores the date range and the response filter and exports all of the user's events,
        ' oldest first. It selects the description before the duration, unlike the list query.
        pszSQL = "SELECT dt_start,ch_common_desc,int_duration,ch_notes_text FROM tblCommonCodes,tblEvents "
        pszSQL = pszSQL & "WHERE ky_user_id = ? "
        pszSQL = pszSQL & "AND cc_response = cc_common_value "
        pszSQL = pszSQL & "AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_type = 'RE' "
        pszSQL = pszSQL & "ORDER BY dt_start"
        Dim cmd As New OleDbCommand(pszSQL, cn)
        cmd.Parameters.Add("?", OleDbType.Integer).Value = pintLoggedUserID
        cmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H032-60 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H032-60 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            ExportText.Close()
            Exit Sub
        End If
        If dr.HasRows Then
            Do While dr.Read() = True
                ' Each line has the form date,time,response,duration,notes, plus a trailing comma.
                ' Only the response and the notes pass through QuoteExportField.
                Dim pszX As String = FormatDateTime(CDate(dr.Item(0).ToString), DateFormat.ShortDate) & ","
                pszX = pszX & FormatDateTime(CDate(dr.Item(0).ToString), DateFormat.ShortTime) & ","
                pszX = pszX & QuoteExportField(Trim(dr.Item(1).ToString)) & "," & Trim(dr.Item(2).ToString) & ","
                pszX = pszX & QuoteExportField(Trim(dr.Item(3).ToString)) & ","
                pszH032ExportLine = pszX
                WriteAnExportLine()
                ' Counts the exported rows for the final message. If there are none, the count
                ' stays 0 and the H032-63 line goes into the file instead.
                pintH032Index = pintH032Index + 1
            Loop
        Else
            pszH032ExportLine = "H032-63 No events found for this user"
            WriteAnExportLine()
        End If
        dr.Close()
        cn.Close()
        ' Closing the writer flushes the buffered lines and also closes fs.
        ExportText.Close()
        pszErrorText = "H032-66 " & pintH032Index & " events for this user exported as " & pszExportFile
        WriteDiagnostics()
        txtMessage.Text = pszErrorText
    End Sub
    ''' <summary>
    ''' Leaving the to-date box reloads the list using the current text in both date boxes.
    ''' </summary>
    Private Sub txtToDate_LostFocus(sender As Object, e As EventArgs) Handles txtToDate.LostFocus
        FillTheEventsList()
    End Sub
    ''' <summary>
    ''' The caller sets pszH032ExportLine first, and ExportText must already be open. A failed line
    ''' is reported, but the export goes on.
    ''' </summary>
    Private Sub WriteAnExportLine()
        On Error Resume Next
        ExportText.WriteLine(pszH032ExportLine)
        If Err.Number <> 0 Then
            pszErrorText = "H032-93 " & Err.Number & " " & Err.Description
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' A field holding a comma is wrapped in double quotes so it stays one column.
    ''' </summary>
    Private Function QuoteExportField(ByVal pszField As String) As String
        ' Only a comma triggers quoting, and embedded quotes are doubled only in that case. For
        ' example, a,"b" becomes "a,""b""", while a field with quotes but no comma is written
        ' unchanged.
        If InStr(pszField, ",") > 0 Then
            Return """" & Replace(pszField, """", """""") & """"
        End If
        Return pszField
    End Function

    ''' <summary>
    ''' The form is hidden, not closed, so its fields survive and Activated runs again when it is
    ''' next shown.
    ''' </summary>
    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        Hide()
        frmIMSH000.Show
    End Sub

    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
        Hide()
        frmIMSH028.Show()
    End Sub

    Private Sub picUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picUpdate.Click
        Hide()
        ' The event ID reaches the update form through its txtEventID box, which must be set
        ' before Show. The Long is turned into text under Option Strict Off.
        frmIMSH045.txtEventID.Text = pintH032EventID
        frmIMSH045.Show
    End Sub
    Private Sub frmIMSH032_Closing(ByVal eventSender As Object, ByVal eventArgs As CancelEventArgs) Handles MyBase.Closing
        ' EndTheApp runs on any close. Cancel is copied out and back, so the cancel flag keeps the
        ' value it had on entry (True becomes -1, then True again).
        Dim Cancel As Short = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub
    Private Sub frmIMSH032_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        On Error Resume Next
        ' A right-click opens frmIMSH025 and tells it which form it came from, using this form's
        ' name and title.
        If e.Button = MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H032-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub
End Class
