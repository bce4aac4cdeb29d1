' Records one pain log entry for a student. Each time the form is activated it fills a location
' list from the PL common codes, keeping each row's code in a parallel array. Picking a location
' stores that code and fills the severity list from the PS codes in the same way, and picking a
' severity enables Add. Add checks the duration and start date/time, then inserts a row into
' tblStudentPains using the two stored codes. Every query shares the module-level connection cn
' and pszSQL, and errors are reported through pszErrorText and WriteDiagnostics.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Public Class frmIMSH050
	Inherits System.Windows.Forms.Form
	' pain data, e.g. add an entry to the pain log
	
	Private pintH050Index As Integer
	''' <summary>
	''' Holds the chosen location's code (cc_common_value), not its description, and is written to
	''' cc_pain_location on Add.
	''' </summary>
	Private pszH050PainLocation As String
	Private pszH050PainSeverity As String
	''' <summary>
	''' Parallel to lstLocations: element i is the code for list item i, so list and array must stay
	''' in the same order.
	''' </summary>
	Dim arrPainLocations() As String
	Dim arrPainSeverities() As String
	
	''' <summary>
	''' Matches the main form's size and icon and pins this form to the top-left corner; any error
	''' is ignored.
	''' </summary>
	Private Sub frmIMSH050_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		On Error Resume Next
		
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Top = 0
		Me.Left = 0
		Me.Width = frmIMSH000.Width
		Me.Height = frmIMSH000.Height
		Me.Icon = frmIMSH000.Icon
		
	End Sub
	
	''' <summary>
	''' Runs every time the form comes to the front, so defaults are reset and the location list is
	''' reloaded on each return to this form.
	''' </summary>
	Private Sub frmIMSH050_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated
		
		Dim oleDbCommand1 As OleDbCommand
		Dim oleDbDR1 As OleDbDataReader
		On Error Resume Next
		
		pszErrorText = "H050-001 activated at  " & Now
		WriteDiagnostics()
		
		' set the background color based on the one set for the main form
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		txtMessage.Text = ""
		Me.BackColor = frmIMSH000.BackColor
		
		' change the color of the labels that are not textboxes
		lblDuration.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblLocation.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblMinutes.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblModifiers.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblName.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblSeverity.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblStartDate.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblStartTime.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblStudentID.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		
		' now set colors for the enabled list boxes and text boxes
		lstLocations.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		lstSeverities.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
		txtModifiers.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
		
		' set colors for individual textboxes
		txtAdd.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtDuration.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtPrior.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtStartDate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtStartTime.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtStudentID.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtStudentName.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		
		' set text boxes to default values
		txtStartDate.Text = FormatDateTime(Now, DateFormat.ShortDate)
		txtStartTime.Text = FormatDateTime(Now, DateFormat.ShortTime)
		txtDuration.Text = CStr(5)
		txtAdd.Enabled = False
		picAdd.Enabled = False
		
		' clear the list boxes, it appears that the contents only load once, unless they are cleared at start
		lstLocations.Items.Clear()
		lstSeverities.Items.Clear()
		' Shows in txtModifiers whether the severity list re-sorts its items.
		If lstSeverities.Sorted = True Then
			txtModifiers.Text = "Sorted"
		Else
			txtModifiers.Text = "not sorted"
		End If
		
		OpenLocalDatabaseConnection()
		' If no connection could be opened, the lists stay empty and nothing further can be
		' selected.
		If pszDatabaseStatus = "none" Then Exit Sub
		
		' Fetches descriptions and codes for type PL in the default language, leaving out code AA,
		' ordered by description so list positions line up with array positions.
		pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
		pszSQL = pszSQL & "WHERE cc_common_type = 'PL' AND cc_language = ? "
		pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
		pszSQL = pszSQL & "ORDER BY ch_common_desc"
		
		oleDbCommand1 = New OleDbCommand(pszSQL, cn)
		' OleDb binds by position to the ?, and a Nothing language is sent as an empty string.
		oleDbCommand1.Parameters.AddWithValue("@language", If(pszDefaultLanguage, ""))
		oleDbDR1 = oleDbCommand1.ExecuteReader()
		' With On Error Resume Next, failures only show up in Err.Number; the error and the SQL
		' are both logged, the message is shown, and the connection is closed before leaving.
		If Err.Number <> 0 Then
			pszErrorText = "H050-03 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H050-03 " & pszSQL
			WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If
		
		pintH050Index = 0
		If oleDbDR1.HasRows Then
			Do While oleDbDR1.Read()
				lstLocations.Items.Add(Trim(oleDbDR1.Item(0).ToString))
				' Grows the array by one slot per row; after three rows it holds indices 0 to 2
				' and the counter is 3.
				ReDim Preserve arrPainLocations(pintH050Index)
				arrPainLocations(pintH050Index) = oleDbDR1.Item(1).ToString
				pintH050Index = pintH050Index + 1
				' Stops filling at the first failing row, keeping the rows already added.
				If Err.Number <> 0 Then
					pszErrorText = "H050-06 " & Err.Number & " " & Err.Description
					WriteDiagnostics()
					txtMessage.Text = pszErrorText
					pszErrorText = "H050-06 " & pszSQL
					WriteDiagnostics()
					Exit Do
				End If
			Loop 
		Else
			' With no rows the location list stays empty, so no severity can be reached.
			pszErrorText = "H050-09 no PL common codes found "
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H050-09 " & pszSQL
			WriteDiagnostics()
		End If
		oleDbDR1.Close()
		cn.Close()
		
		' Logs any error raised while closing the reader or connection.
		If Err.Number <> 0 Then
			pszErrorText = "H050-12 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
		End If
		
	End Sub
	''' <summary>
	''' Choosing a location stores its code, clears the severities and disables Add, then reloads
	''' the PS codes; the severity query does not depend on which location was chosen.
	''' </summary>
	Private Sub lstLocations_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstLocations.SelectedIndexChanged
		Dim oleDbCommand2 As OleDbCommand
		Dim oleDbDR2 As OleDbDataReader
		
		On Error Resume Next
		
		pszH050PainLocation = arrPainLocations(lstLocations.SelectedIndex)
		lstSeverities.Items.Clear()
		txtAdd.Enabled = False
		picAdd.Enabled = False
		
		OpenLocalDatabaseConnection()
		If pszDatabaseStatus = "none" Then Exit Sub
		
		pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
		pszSQL = pszSQL & "WHERE cc_common_type = 'PS' AND cc_language = ? "
		pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
		' Severities are ordered by code rather than description, so the list shows them in code
		' order.
		pszSQL = pszSQL & "ORDER BY cc_common_value"
		oleDbCommand2 = New OleDbCommand(pszSQL, cn)
		oleDbCommand2.Parameters.AddWithValue("@language", If(pszDefaultLanguage, ""))
		oleDbDR2 = oleDbCommand2.ExecuteReader()
		If Err.Number <> 0 Then
			pszErrorText = "H050-15 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H050-15 " & pszSQL
			WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If
		
		pintH050Index = 0
		If oleDbDR2.HasRows Then
			Do While oleDbDR2.Read()
				lstSeverities.Items.Add(Trim(oleDbDR2.Item(0).ToString))
				' Same one-slot-per-row growth as the location array, keeping arrPainSeverities
				' aligned with lstSeverities.
				ReDim Preserve arrPainSeverities(pintH050Index)
				arrPainSeverities(pintH050Index) = oleDbDR2.Item(1).ToString
				pintH050Index = pintH050Index + 1
				If Err.Number <> 0 Then
					pszErrorText = "H050-18 " & Err.Number & " " & Err.Description
					WriteDiagnostics()
					txtMessage.Text = pszErrorText
					pszErrorText = "H050-18 " & pszSQL
					WriteDiagnostics()
					Exit Do
				End If
			Loop 
		Else
			pszErrorText = "H050-21 no PS common codes found "
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H050-21 " & pszSQL
			WriteDiagnostics()
		End If
		oleDbDR2.Close()
		cn.Close()
		
		If Err.Number <> 0 Then
			pszErrorText = "H050-24 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
		End If
		
	End Sub
	''' <summary>
	''' Clearing the list in the location handler fires this with index -1, which is skipped, so Add
	''' is enabled only for a real selection.
	''' </summary>
	Private Sub lstSeverities_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstSeverities.SelectedIndexChanged
		
		On Error Resume Next
		If lstSeverities.SelectedIndex < 0 Then Exit Sub
		
		txtAdd.Enabled = True
		picAdd.Enabled = True
		pszH050PainSeverity = arrPainSeverities(lstSeverities.SelectedIndex)
		If Err.Number <> 0 Then
			pszErrorText = "H050-27 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
		End If
	End Sub
	
	Private Sub frmIMSH050_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
		' Closing this form ends the whole application; the incoming Cancel flag is written back
		' unchanged.
		Dim Cancel As Boolean = eventArgs.Cancel

		EndTheApp()
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' The text captions forward their clicks to the matching picture buttons, so both act the
	''' same.
	''' </summary>
	Private Sub txtAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAdd.Click
		picAdd_Click(picAdd, New System.EventArgs())
	End Sub
	
	Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
		picMenu_Click(picMenu, New System.EventArgs())
	End Sub
	
	Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
		picPrior_Click(picPrior, New System.EventArgs())
	End Sub
	
	''' <summary>
	''' Checks run in order (numeric duration, 1 to 1440 minutes, parseable date and time, not in
	''' the future); the first failure shows a message and returns before the database is touched.
	''' </summary>
	Private Sub picAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picAdd.Click
		Dim oleDbCommand3 As OleDbCommand
		Dim pszConcatDate As String
		Dim pintDateDifference As Integer
		Dim pintDuration As Integer
		
		On Error Resume Next
		
		If IsNumeric(txtDuration.Text) Then
			' IsNumeric accepts decimals and CInt rounds them, so "2.6" is stored as 3 minutes.
			pintDuration = CInt(txtDuration.Text)
			
			If pintDuration < 1 Then
				txtMessage.Text = "H050-30 duration must be greater than 0"
				Exit Sub
			ElseIf pintDuration > 1440 Then 
				txtMessage.Text = "H050-33 duration must be less than or equal to 1440 (24 hours)"
				Exit Sub
			End If
		Else
			txtMessage.Text = "H050-36 duration must be numeric"
			Exit Sub
		End If
		
		' Date and time are joined with one space and parsed together under the current culture.
		pszConcatDate = Trim(txtStartDate.Text) & " " & Trim(txtStartTime.Text)
		If Not IsDate(pszConcatDate) Then
			txtMessage.Text = "H050-39 Start date should be MM/DD/YYYY and start time should be hh:mm"
			Exit Sub
		Else
			' Minutes from the start to now; a start 10 minutes ahead gives -10 and is rejected.
			pintDateDifference = DateDiff(Microsoft.VisualBasic.DateInterval.Minute, CDate(pszConcatDate), Now)
			If pintDateDifference < 0 Then
				txtMessage.Text = "H050-42 Start date and time should be in the past"
				Exit Sub
			End If
		End If
		
		OpenLocalDatabaseConnection()
		If pszDatabaseStatus = "none" Then Exit Sub
		
		pszSQL = "INSERT INTO tblStudentPains(dt_start,ky_student_ID,int_duration,"
		pszSQL = pszSQL & "cc_pain_location,cc_pain_level) VALUES (?,?,?,?,?)"
		
		oleDbCommand3 = New OleDbCommand(pszSQL, cn)
		' Parameters are positional and must follow the column order of the INSERT; only the start
		' is typed explicitly as Date.
		oleDbCommand3.Parameters.Add("@start", OleDbType.Date).Value = CDate(pszConcatDate)
		oleDbCommand3.Parameters.AddWithValue("@student", Trim(txtStudentID.Text))
		oleDbCommand3.Parameters.AddWithValue("@duration", pintDuration)
		' Codes come from the last list selections, with Nothing sent as an empty string.
		oleDbCommand3.Parameters.AddWithValue("@location", If(pszH050PainLocation, ""))
		oleDbCommand3.Parameters.AddWithValue("@severity", If(pszH050PainSeverity, ""))
		' Receives the affected-row count, which is not used afterwards.
		pintDateDifference = oleDbCommand3.ExecuteNonQuery()
		If Err.Number <> 0 Then
			pszErrorText = "H050-45 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H050-45 " & pszSQL
			WriteDiagnostics()
		Else
			txtMessage.Text = "H050-48 Add successful"
		End If
		cn.Close()
		' Add is disabled after every attempt, successful or not, so another entry needs a new
		' severity selection.
		txtAdd.Enabled = False
		picAdd.Enabled = False
	End Sub
	
	Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
		' Hiding keeps this instance alive without raising Closing, so the next Show fires
		' Activated and resets the form.
		Me.Hide()
		frmIMSH000.Show()
		
	End Sub
	
	Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
		Me.Hide()
		frmIMSH049.Show()
	End Sub
	
	Private Sub frmIMSH050_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
		On Error Resume Next
		' A right-click opens the message dialog with this form's name and caption filled in as
		' the sender.
		If e.Button = Windows.Forms.MouseButtons.Right Then
			' call the message dialog screen
			frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
			frmIMSH025.Show()
			If Err.Number <> 0 Then
				pszErrorText = "H050-96 " & Err.Number & " " & Err.Description
				WriteDiagnostics()
			End If
		End If
	End Sub
End Class
