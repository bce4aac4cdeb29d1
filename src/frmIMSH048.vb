' Lets the user browse diary entries of one type within a date range. Each time the form is
' activated it styles its controls, sets the range to the last 30 days, and loads the 'DI' common
' codes. Each code's description goes into lstTypes and the code itself goes into arrEntryTypes.
' Picking a type checks both dates, queries tblDiaries between midnight of the start day and
' 23:59:59 of the end day, and fills lstEntries. Each query opens the local connection through
' OpenLocalDatabaseConnection and closes it again, and errors are logged through WriteDiagnostics
' with H048 codes and shown in txtMessage.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Public Class frmIMSH048

	Dim pintH048Index As Integer 'local loop control
	Dim pszH048EntryType As String ' per diary tables including N/A
	''' <summary>
	''' Runs parallel to lstTypes: item N in the list and element N here are filled in the same loop
	''' pass, so a list index can be used directly as an array index.
	''' </summary>
	Dim arrEntryTypes() As String ' maps lookup table values for types in lstTypes

	Private Sub frmIMSH048_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Any failure while sizing the form is skipped, so the form still opens at its default
		' size.
		On Error Resume Next

		'// Restore form to normal
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Top = 0
		Me.Left = 0
		' Matches the main menu form's size so the two forms look like one screen.
		Me.Width = frmIMSH000.Width
		Me.Height = frmIMSH000.Height
		Me.Icon = frmIMSH000.Icon
	End Sub

	''' <summary>
	''' Runs on every activation, not just the first, so returning from the menu rebuilds the type
	''' list and resets the date range and any earlier selection.
	''' </summary>
	Private Sub frmIMSH048_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
		Dim cm As OleDbCommand
		Dim dr As OleDbDataReader
		Dim pszStartingDate As String

		On Error Resume Next

		pszErrorText = "H048-001 activated at = " & Now()
		WriteDiagnostics()

		txtMessage.Text = ""

		'// Initialize color scheme

		Me.BackColor = frmIMSH000.BackColor
		lblDiaryEntryType.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblEndingDate.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblStartingDate.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)

		txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtEndingDate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtStartingDate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		lstEntries.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		lstTypes.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

		txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
		txtType.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

		' For example, on 15 March the start becomes 13 February, so the default range spans 30
		' days back through today.
		pszStartingDate = CStr(DateAdd(DateInterval.Day, -30, Now()))
		txtStartingDate.Text = FormatDateTime(CDate(pszStartingDate), DateFormat.ShortDate)
		txtEndingDate.Text = FormatDateTime(Now(), DateFormat.ShortDate)
		lstEntries.Clear()
		' Clearing the list can leave no selection, which lstTypes_SelectedIndexChanged treats as
		' a reason to do nothing.
		lstTypes.Items.Clear()

		OpenLocalDatabaseConnection()

		' Without a connection the type list stays empty, so no query can be started from this
		' form.
		If pszDatabaseStatus = "none" Then
			Exit Sub
		End If

		'// Load up diary entry type common codes from tblCommonCodes into
		'// lstTypes. Also load the array being used to preserve table values

		pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
		pszSQL = pszSQL & "WHERE cc_common_type = 'DI' "
		pszSQL = pszSQL & "AND cc_language = ? "
		' Code 'AA' is left out of the choices on purpose by the query.
		pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
		pszSQL = pszSQL & "ORDER BY ch_common_desc"

		cm = New OleDbCommand(pszSQL, cn)
		cm.Parameters.AddWithValue("@language", pszDefaultLanguage & "")

		dr = cm.ExecuteReader()

		' Because of On Error Resume Next, a failed query shows up only in Err.Number; the
		' connection is closed here since the reader is unusable.
		If Err.Number <> 0 Then
			pszErrorText = "H048-003 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H048-003 " & pszSQL
			WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If

		If dr.HasRows = True Then

			pintH048Index = 0

			While dr.Read()
				lstTypes.Items.Add(Trim(dr.Item(0).ToString))
				' Grows the array by one slot per row, so after 5 rows its upper bound is 4,
				' matching the last list index.
				ReDim Preserve arrEntryTypes(pintH048Index)
				arrEntryTypes(pintH048Index) = Trim(dr.Item(1).ToString)
				pintH048Index = pintH048Index + 1
				If Err.Number <> 0 Then
					pszErrorText = "H048-006 " & Err.Number & " " & Err.Description
					WriteDiagnostics()
					txtMessage.Text = pszErrorText
					pszErrorText = "H048-006 " & pszSQL
					WriteDiagnostics()
					Exit While
				End If
			End While

		Else
			pszErrorText = "H048-009 No DI common codes found "
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H048-009 " & pszSQL
			WriteDiagnostics()
			' Clears any pending error so the check after closing reports only failures from
			' closing.
			Err.Clear()

		End If

		dr.Close()
		cn.Close()

		If Err.Number <> 0 Then
			pszErrorText = "H048-012 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
		End If

	End Sub

	Private Sub lstTypes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTypes.SelectedIndexChanged
		Dim cm As OleDbCommand
		Dim dr As OleDbDataReader
		Dim li As System.Windows.Forms.ListViewItem
		Dim pszaDetails(3) As String

		On Error Resume Next

		txtMessage.Text = ""

		If lstTypes.SelectedIndex < 0 Then
			Exit Sub
		End If
		' Converts the chosen description back into its stored code through the parallel array.
		pszH048EntryType = arrEntryTypes(lstTypes.SelectedIndex)
		txtType.Text = Trim(lstTypes.Text)

		'// did they actually enter a valid date?
		If IsDate(txtEndingDate.Text) = True Then

		Else
			pszErrorText = "H048-015 Ending date must be MM/DD/YYYY "
			txtMessage.Text = pszErrorText
			Exit Sub
		End If

		If IsDate(txtStartingDate.Text) = True Then

		Else
			pszErrorText = "H048-018 Starting date must be MM/DD/YYYY "
			txtMessage.Text = pszErrorText
			Exit Sub
		End If

		' Gives start minus end in days: a start of 10 January and an end of 5 January give 5 and
		' are rejected, while equal dates give 0 and are allowed.
		pintH048Index = DateDiff(DateInterval.Day, CDate(txtEndingDate.Text), CDate(txtStartingDate.Text))

		If pintH048Index > 0 Then
			pszErrorText = "H048-021 Starting date must be earlier than ending date "
			txtMessage.Text = pszErrorText
			Exit Sub
		End If

		OpenLocalDatabaseConnection()

		If pszDatabaseStatus = "none" Then
			Exit Sub
		End If

		pszSQL = "SELECT dt_diary,int_sequence,ch_diary_text FROM tblDiaries "
		pszSQL = pszSQL & "WHERE cc_diary_entry_type = ? "
		pszSQL = pszSQL & "AND dt_diary >= ? "
		pszSQL = pszSQL & "AND dt_diary <= ? "
		pszSQL = pszSQL & "ORDER BY dt_diary,int_sequence"

		cm = New OleDbCommand(pszSQL, cn)
		cm.Parameters.AddWithValue("@type", pszH048EntryType & "")
		' The range starts at midnight on the starting date.
		cm.Parameters.Add("@start", OleDbType.Date).Value = CDate(Trim(txtStartingDate.Text)).Date
		' Adding 86399 seconds moves the end to 23:59:59, so entries made at any time on the
		' ending day still match. For example, 15 March becomes 15 March 23:59:59.
		cm.Parameters.Add("@end", OleDbType.Date).Value = CDate(Trim(txtEndingDate.Text)).Date.AddSeconds(86399)

		dr = cm.ExecuteReader()

		If Err.Number <> 0 Then
			pszErrorText = "H048-024 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H048-024 " & pszSQL
			WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If

		'// Column headers for tblDiaries:
		'// dt_diary, DateTime, 8
		'// int_sequence, Integer, 2
		'// ch_diary_text, String, 160

		lstEntries.Clear()
		' ListView.Clear removes the columns as well as the items, so the headers must be added
		' again on every search.
		lstEntries.Columns.Add("Date", 90, System.Windows.Forms.HorizontalAlignment.Right)
		lstEntries.Columns.Add("Time", 60, System.Windows.Forms.HorizontalAlignment.Right)
		lstEntries.Columns.Add("Text", 550, System.Windows.Forms.HorizontalAlignment.Left)


		If dr.HasRows = True Then

			While dr.Read()
				' The date and the time columns both come from the same dt_diary value, formatted
				' two ways.
				pszaDetails(0) = FormatDateTime(CDate(dr.Item(0).ToString), DateFormat.ShortDate) 'datetime includes time
				pszaDetails(1) = FormatDateTime(CDate(dr.Item(0).ToString), DateFormat.ShortTime) 'datetime includes date
				pszaDetails(2) = Trim(dr.Item(2).ToString)
				li = New System.Windows.Forms.ListViewItem(pszaDetails)
				lstEntries.Items.Add(li)
				If Err.Number <> 0 Then
					pszErrorText = "H048-027 " & Err.Number & " " & Err.Description
					WriteDiagnostics()
					txtMessage.Text = pszErrorText
					pszErrorText = "H048-027 " & pszSQL
					WriteDiagnostics()
					Exit While
				End If
			End While

		Else
			' With no matches the list keeps only its headers and the message explains why.
			pszErrorText = "H048-030 No diaries entries for this type in this date range"
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H048-030 " & pszSQL
			WriteDiagnostics()
			Err.Clear()

		End If

		dr.Close()
		cn.Close()

		If Err.Number <> 0 Then
			pszErrorText = "H048-033 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
		End If

	End Sub

	Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
		' A click on the menu text does the same as a click on the menu picture.
		picMenu_Click(picMenu, New System.EventArgs())
	End Sub

	Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
		' Hides this form rather than closing it, so the Closing handler and EndTheApp are not
		' triggered.
		Me.Hide()
		frmIMSH000.Show()
	End Sub

	Private Sub frmIMSH048_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		' The cancel flag is read before EndTheApp and written back afterwards, so the close goes
		' ahead unless it was already cancelled.
		Dim Cancel As Short = eventArgs.Cancel
		EndTheApp()
		eventArgs.Cancel = Cancel
	End Sub

	Private Sub frmIMSH048_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
		On Error Resume Next
		'display debug window on right mouse click
		If e.Button = Windows.Forms.MouseButtons.Right Then
			' Tells the debug window which form opened it, using this form's name and caption.
			frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
			frmIMSH025.Show()
			If Err.Number <> 0 Then
				pszErrorText = "H048-96 " & Err.Number & " " & Err.Description
				WriteDiagnostics()
			End If
		End If
	End Sub
End Class
