' Records one event for the logged-in user. On each activation it resets the inputs and fills a
' list of 'RE' response descriptions for the default language, keeping their code values in a
' parallel array. Choosing a response stores its code and enables the add controls. Adding
' validates the notes, date, time and duration, then inserts one row into tblEvents and disables
' the add controls until another response is chosen. The menu and view controls hide this form and
' show other forms.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb

Public Class frmIMSH028
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Holds the date text and time text joined by a space; set and validated in picAdd_Click and
	''' reused for the insert.
	''' </summary>
	Dim pszH028Date As String
	''' <summary>
	''' Has several uses: the array position while loading, then the minute difference in
	''' picAdd_Click, then the row count returned by the insert.
	''' </summary>
	Dim pintH028Index As Long
	''' <summary>
	''' Set only by the list selection handler and read by the insert as the cc_response parameter.
	''' </summary>
	Dim pszH028Response As String
	''' <summary>
	''' Element i holds the cc_common_value of list item i, because both are added in the same loop
	''' pass.
	''' </summary>
	Dim arrResponses() As String
	
	''' <summary>
	''' Places the form at the top-left corner and gives it the size and icon of frmIMSH000.
	''' </summary>
	Private Sub frmIMSH028_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' With On Error Resume Next, failures never throw, so Err.Number is checked after the
		' risky steps.
		On Error Resume Next
		
		WindowState = FormWindowState.Normal
		Me.Top = 0
		Me.Left = 0
		Me.Width = frmIMSH000.Width
		Me.Height = frmIMSH000.Height
		Me.Icon = frmIMSH000.Icon
		
	End Sub
	
	Private Sub frmIMSH028_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		
		On Error Resume Next
		
		pszErrorText = "H028-01 activated at = " & Now
		WriteDiagnostics()
		
		txtMessage.Text = ""
		
		Me.BackColor = frmIMSH000.BackColor
		
		lblDate.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblDuration.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblMinutes.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblNotes.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblResponses.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblTime.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		
		lstResponses.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtAdd.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtDate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtDuration.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtNotes.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtTime.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtView.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        picAdd.Enabled = False
		txtAdd.Enabled = False
		
		txtNotes.Text = ""
		' The defaults of duration 0 and the current date and time pass validation unchanged.
		' ShortTime drops the seconds, so at 14:05:40 the text "14:05" gives a minute difference
		' of 0, which is not negative.
		txtDuration.Text = 0
		
		txtDate.Text = FormatDateTime(Now, DateFormat.ShortDate)
		txtTime.Text = FormatDateTime(Now, DateFormat.ShortTime)
		
		' Clearing the list sets SelectedIndex to -1, which the selection handler ignores.
		lstResponses.Items.Clear()
		
		OpenLocalDatabaseConnection()
		' OpenLocalDatabaseConnection reports failure through pszDatabaseStatus; on "none" the
		' list stays empty.
		If pszDatabaseStatus = "none" Then
			Exit Sub
		End If
		
		pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
		pszSQL = pszSQL & "WHERE cc_common_type = 'RE' "
		' OleDb binds ? placeholders by position, so the parameter added below fills this slot
		' whatever its name.
		pszSQL = pszSQL & "AND cc_language = ? "
		pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
		pszSQL = pszSQL & "ORDER BY ch_common_desc"
		
		Dim cmObjectName As OleDbCommand = New OleDbCommand(pszSQL, cn)
		' A Nothing language is replaced by an empty string before binding.
		cmObjectName.Parameters.AddWithValue("@cc_language", If(pszDefaultLanguage, ""))
		Dim drObjectName As OleDbDataReader = cmObjectName.ExecuteReader
		' If ExecuteReader fails, the reader is Nothing, so the method must leave here before it
		' is used.
		If Err.Number <> 0 Then
			pszErrorText = "H028-003 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H028-003 " & pszSQL
			WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If
		If drObjectName.HasRows Then
			' The array grows by one for each row. Three rows give bounds 0 to 2, matching list
			' items 0 to 2.
			pintH028Index = 0
			Do While drObjectName.Read
				lstResponses.Items.Add(Trim(drObjectName.Item(0).ToString()))
				ReDim Preserve arrResponses(pintH028Index)
				arrResponses(pintH028Index) = Trim(drObjectName.Item(1).ToString())
				pintH028Index = pintH028Index + 1
				' An error part way through stops loading, leaving the list and array filled up to
				' that row.
				If Err.Number <> 0 Then
					pszErrorText = "H028-006 " & Err.Number & " " & Err.Description
					WriteDiagnostics()
					txtMessage.Text = pszErrorText
					pszErrorText = "H028-006 " & pszSQL
					WriteDiagnostics()
					Exit Do
				End If
			Loop 
		Else
			pszErrorText = "H028-009 No RE common codes found "
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H028-009 " & pszSQL
			WriteDiagnostics()
			' Clears any pending error so the check after closing the connection does not report
			' it.
			Err.Clear()
		End If
		
		drObjectName.Close()
		
		cn.Close()
		If Err.Number <> 0 Then
			pszErrorText = "H028-012 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
		End If

    End Sub

    ''' <summary>
    ''' Maps the selected list position to its stored code value.
    ''' </summary>
    Private Sub lstResponses_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstResponses.SelectedIndexChanged

        On Error Resume Next

        txtMessage.Text = ""

        If lstResponses.SelectedIndex < 0 Then
            Exit Sub
        End If

        pszH028Response = arrResponses(lstResponses.SelectedIndex)

        picAdd.Enabled = True
        txtAdd.Enabled = True

        If Err.Number <> 0 Then
            pszErrorText = "H028-015 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    ''' <summary>
    ''' Clicks on the text labels are forwarded to the matching picture handlers.
    ''' </summary>
    Private Sub txtAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAdd.Click
        picAdd_Click(picAdd, New System.EventArgs())
    End Sub

    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub

    Private Sub txtView_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtView.Click
        picView_Click(picView, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Checks the notes, the date and time, whether that moment is past, and the duration, in that
    ''' order. The database is opened only after every check passes.
    ''' </summary>
    Private Sub picAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picAdd.Click

        On Error Resume Next

        ' CleanTheString reads and writes the shared pszCleanString, so the notes are copied in
        ' and the result copied back.
        pszCleanString = Trim(txtNotes.Text)
        Call CleanTheString()
        txtNotes.Text = pszCleanString

        pszH028Date = txtDate.Text & " " & txtTime.Text
        If IsDate(pszH028Date) Then
        Else
            pszErrorText = "H028-18 date must be MM/DD/YYYY and time must be hh:mm"
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            Exit Sub
        End If

        ' The result is negative when the entered moment is later than now. Entering 10:30 at
        ' 10:00 gives -30, which is rejected below.
        pintH028Index = DateDiff(VB.DateInterval.Minute, CDate(pszH028Date), Now)
        If Err.Number <> 0 Then
            pszErrorText = "H028-021 " & Err.Number & " " & Err.Description
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            Exit Sub
        End If

        If pintH028Index < 0 Then
            pszErrorText = "H028-24 date and time must be in the past"
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            Exit Sub
        End If

        ' CInt rounds fractional text, so "2.5" is stored as 2 and "-0.4" becomes 0 and passes.
        If IsNumeric(txtDuration.Text) Then
            If CInt(txtDuration.Text) < 0 Then
                pszErrorText = "H028-27 duration must be greater than or equal to 0"
                txtMessage.Text = pszErrorText
                WriteDiagnostics()
                Exit Sub
            End If
        Else
            pszErrorText = "H028-30 duration must be numeric"
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            Exit Sub
        End If

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        pszSQL = "INSERT INTO tblEvents (ky_user_id,dt_start,int_duration,"
        pszSQL = pszSQL & "cc_response,ch_notes_text) VALUES ("
        ' The user ID, date literal and duration are written into the SQL text. The response and
        ' notes are bound to the two placeholders in the order the parameters are added.
        pszSQL = pszSQL & pintLoggedUserID & ",#" & DateLiteral(CDate(pszH028Date)) & "#,"
        pszSQL = pszSQL & CInt(txtDuration.Text) & ",?,"
        pszSQL = pszSQL & "?)"

        Dim cmObjectName As OleDbCommand = New OleDbCommand(pszSQL, cn)
        cmObjectName.Parameters.AddWithValue("@cc_response", If(pszH028Response, ""))
        cmObjectName.Parameters.AddWithValue("@ch_notes_text", Trim(txtNotes.Text))
        pintH028Index = cmObjectName.ExecuteNonQuery
        If Err.Number <> 0 Then
            pszErrorText = "H028-33 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H028-33 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        ' Disabling the add controls blocks a second insert of the same entry until a response is
        ' chosen again.
        picAdd.Enabled = False
        txtAdd.Enabled = False

        txtMessage.Text = "H028-36 add successful"

        cn.Close()

    End Sub
	
	Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
		Me.Hide()
		frmIMSH000.Show()
	End Sub
	
	Private Sub picView_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picView.Click
		Me.Hide()
		frmIMSH032.Show()
	End Sub
	
	Private Sub frmIMSH028_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
		' Cancel is read before EndTheApp runs and written back afterwards, so the close request
		' keeps the value it had on entry.
		Dim Cancel As Short = eventArgs.Cancel
		Call EndTheApp()
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub frmIMSH028_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
		
		On Error Resume Next
		
		' A right-click opens frmIMSH025, giving it this form's name and caption as the source.
		If e.Button = Windows.Forms.MouseButtons.Right Then
			frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
			frmIMSH025.Show()
			If Err.Number <> 0 Then
				pszErrorText = "H028-96 " & Err.Number & " " & Err.Description
				WriteDiagnostics()
			End If
		End If
		
	End Sub
End Class
