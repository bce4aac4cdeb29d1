' Edits one existing syndrome record, identified by the number in txtSyndromeID. Each time the
' form is activated it fills lstCategories from tblCommonCodes and builds the parallel arrCodes
' array, then loads the syndrome's category, incidence and abbreviation. Picking a list item swaps
' the category code that Update will write. Update validates the fields, rejects a description
' used by another syndrome, then rewrites the row. Delete removes the row by ID. Each database
' step opens the shared connection cn and closes it again, and failures are logged through
' pszErrorText and WriteDiagnostics with an "H042-nn" tag.
#Region "Option Statements"
Option Strict Off
Option Explicit On
#End Region

Public Class frmIMSH042
	
#Region "HERON Update a Syndrome Source Code - frmIMSH042.frm"

    ' *This form used to update existing syndromes.
    '  It calls form frmIMSH035 - genes of the syndrome
	
#End Region

	''' <summary>
	''' Count of rows read while filling the category list, which is also the next free slot in
	''' arrCodes.
	''' </summary>
	Dim pintH042Index As Integer
	''' <summary>
	''' ID of the syndrome being edited, reread from txtSyndromeID on every activation and
	''' concatenated into each SQL statement as a number.
	''' </summary>
	Dim pintH042SyndromeID As Long
	''' <summary>
	''' Category code that Update writes. GetTheSyndromeInfo sets it from the stored row, so saving
	''' without picking a list item keeps the current category.
	''' </summary>
	Dim pszH042CategoryCode As String
	''' <summary>
	''' Category codes kept in the same order as lstCategories items, so list index i maps to
	''' arrCodes(i).
	''' </summary>
	Dim arrCodes() As String
	Dim arrSyndromeIDs() As Long
	
	''' <summary>
	''' Places the form at the top-left corner and matches its size and icon to frmIMSH000. Because
	''' errors are resumed, a single check at the end reports an error raised in any of these steps.
	''' </summary>
	Private Sub frmIMSH042_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		On Error Resume Next
		
		WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Top = 0
		Me.Left = 0
		Me.Width = My.Forms.frmIMSH000.Width
		Me.Height = My.Forms.frmIMSH000.Height
		Me.Icon = My.Forms.frmIMSH000.Icon
		
		If Err.Number Then
			
			pszErrorText = "H042-00 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			
		End If
		
	End Sub

	''' <summary>
	''' Runs whenever the form comes to the front, so the list and the syndrome fields are reloaded
	''' each time. Items are cleared first so repeated activations don't stack duplicates.
	''' </summary>
	Private Sub frmIMSH042_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		
		On Error Resume Next
		
		WindowState = System.Windows.Forms.FormWindowState.Normal
		
		pszErrorText = "H042-01 activated at " & Now
		WriteDiagnostics()
		
		txtMessage.Text = ""
		
		' If the text is not a number, CLng raises an error that Resume Next skips, and the
		' previous ID stays in place.
		pintH042SyndromeID = CLng(txtSyndromeID.Text)
		
		Me.BackColor = My.Forms.frmIMSH000.BackColor
		
		' Labels get the label colour, read-only boxes get the disabled colour, and editable boxes
		' and buttons get the enabled colour.
		lblAbbreviation.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblCategory.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblDescription.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblIncidence.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblPerMillion.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)

		txtCategory.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
		txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

		txtAbbreviation.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtDelete.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtDescription.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtGenes.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtIncidence.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtPrior.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtUpdate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

		lstCategories.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		lstCategories.Items.Clear()
		
		'Load the syndrome categories and codes into the listbox.
		
		OpenLocalDatabaseConnection()
		' If no connection could be opened, the list stays empty and the syndrome fields are not
		' loaded.
		If pszDatabaseStatus = "none" Then
			Exit Sub
		End If
		
		' Category descriptions for the default language, sorted, with code 'AA' left out.
		pszSQL = "SELECT ch_common_desc,cc_common_value "
		pszSQL = pszSQL & "FROM tblCommonCodes "
		pszSQL = pszSQL & "WHERE cc_language = ? "
		pszSQL = pszSQL & "AND cc_common_type = 'SC' "
		pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
		pszSQL = pszSQL & "ORDER BY ch_common_desc"
		
		Dim cmdH042 As New OleDb.OleDbCommand(pszSQL, cn)
		' If() passes an empty string instead of Nothing when no default language is set.
		cmdH042.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
		Dim readrH042 As OleDb.OleDbDataReader = cmdH042.ExecuteReader()
		
		If Err.Number Then
			
			pszErrorText = "H042-03 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H042-03 " & pszSQL
			WriteDiagnostics()
			cn.Close()
			Exit Sub
			
		End If
		
		' Restarting at 0 rebuilds arrCodes on each activation. ReDim Preserve grows it by one
		' slot per row, so after three rows its bounds are 0 to 2, matching list items 0 to 2.
		pintH042Index = 0
		
		Do While readrH042.Read
			
			lstCategories.Items.Add(readrH042.Item(0).ToString)
			
			ReDim Preserve arrCodes(pintH042Index)
			
			arrCodes(pintH042Index) = readrH042.Item(1).ToString
			
			pintH042Index = pintH042Index + 1
			
			' An error stops reading but keeps the rows already loaded.
			If Err.Number Then
				
				pszErrorText = "H042-06 " & Err.Number & " " & Err.Description
				WriteDiagnostics()
				txtMessage.Text = pszErrorText
				pszErrorText = "H042-06 " & pszSQL
				WriteDiagnostics()
				Exit Do
				
			End If
			
		Loop 
		
		' The reader and connection are closed here because GetTheSyndromeInfo opens its own
		' connection.
		readrH042.Close()
		cn.Close()
		
		GetTheSyndromeInfo()
		
		If Err.Number Then
			
			pszErrorText = "H042-09 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			
		End If
		
	End Sub

	''' <summary>
	''' Joins the syndrome row to tblCommonCodes on its category code to get the category
	''' description in the default language. Only the first matching row is used. When nothing
	''' matches, H042-18 is shown and the category and incidence boxes stay blank.
	''' </summary>
	Private Sub GetTheSyndromeInfo()
		
		On Error Resume Next
		
		txtCategory.Text = ""
		txtIncidence.Text = ""
		txtMessage.Text = ""
		
		OpenLocalDatabaseConnection()
		If pszDatabaseStatus = "none" Then
			Exit Sub
		End If
		
		pszSQL = "SELECT ch_common_desc,cc_category,num_incidence,ch_abbreviation "
		pszSQL = pszSQL & "FROM tblSyndromes, tblCommonCodes "
		' OleDb parameters are positional, so the single "?" below is bound to the language. The
		' ID is concatenated in.
		pszSQL = pszSQL & "WHERE ky_syndrome_id = " & pintH042SyndromeID
		pszSQL = pszSQL & " AND cc_common_type = 'SC' "
		pszSQL = pszSQL & "AND cc_language = ? "
		pszSQL = pszSQL & " AND cc_common_value = cc_category"
		
		Dim cmdH042 As New OleDb.OleDbCommand(pszSQL, cn)
		cmdH042.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
		Dim readrH042 As OleDb.OleDbDataReader = cmdH042.ExecuteReader()
		
		If Err.Number Then
			
			pszErrorText = "H042-12 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H042-12 " & pszSQL
			WriteDiagnostics()
			cn.Close()
			Exit Sub
			
		End If
		
		
		If readrH042.HasRows Then
			
			readrH042.Read()
			
			txtCategory.Text = Trim(readrH042.Item(0).ToString)
			' The code is held separately from the description because Update stores the code, not
			' the text shown.
			pszH042CategoryCode = Trim(readrH042.Item(1).ToString)
			txtIncidence.Text = Trim(readrH042.Item(2).ToString)
			txtAbbreviation.Text = Trim(readrH042.Item(3).ToString)
			
			If Err.Number Then
				
				pszErrorText = "H042-15 " & Err.Number & " " & Err.Description
				WriteDiagnostics()
				txtMessage.Text = pszErrorText
				pszErrorText = "H042-15 " & pszSQL
				WriteDiagnostics()
				
			End If
			
		Else
			
			pszErrorText = "H042-18 Syndrome not found. ID = " & txtSyndromeID.Text
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H042-18 " & pszSQL
			WriteDiagnostics()
			
		End If
		
		readrH042.Close()
		cn.Close()
		
		If Err.Number Then
			
			pszErrorText = "H042-21 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			
		End If
		
	End Sub

	Private Sub lstCategories_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstCategories.SelectedIndexChanged
		
		On Error Resume Next
		
		' When SelectedIndex is -1, the array lookup raises an error. It is logged as H042-24, and
		' the previous code is kept.
		pszH042CategoryCode = arrCodes(lstCategories.SelectedIndex)
		txtCategory.Text = Trim(lstCategories.Text)
		
		If Err.Number Then
			
			pszErrorText = "H042-24 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			
		End If
		
	End Sub
	
	''' <summary>
	''' Each label click forwards to the matching picture handler, so both controls behave the same.
	''' </summary>
	Private Sub txtDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDelete.Click
		picDelete_Click(picDelete, New System.EventArgs())
	End Sub
	
	
	Private Sub txtGenes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtGenes.Click
		picGenes_Click(picGenes, New System.EventArgs())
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
	''' Checks run in order: description, incidence, abbreviation. Any failure shows its message and
	''' exits before the database is opened. After that come the duplicate-description check and the
	''' UPDATE.
	''' </summary>
	Private Sub picUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picUpdate.Click
		
		On Error Resume Next
		txtMessage.Text = ""
		
		If Len(Trim(txtDescription.Text)) = 0 Then
			
			pszErrorText = "H042-27 Description cannot be blank"
			txtMessage.Text = pszErrorText
			Exit Sub
			
		End If
		
		' The check is needed because the incidence value is spliced straight into the UPDATE
		' statement below.
		If Not IsNumeric(txtIncidence.Text) Then
			
			pszErrorText = "H042-30 Incidence must be numeric and between 0 and 999,999"
			txtMessage.Text = pszErrorText
			Exit Sub
			
		End If
		
		Dim pintIncidence As Integer
		' The range is checked on the value after CInt. For example, "12.6" becomes 13.
		pintIncidence = CInt(txtIncidence.Text)
		
		' Valid range is 0 to 999,999. For example, "-1" stops at H042-33 and "1000000" stops at
		' H042-36.
		If pintIncidence < 0 Then
			
			pszErrorText = "H042-33 Incidence must be numeric and between 0 and 999,999"
			txtMessage.Text = pszErrorText
			Exit Sub
			
		End If
		
		If pintIncidence > 999999 Then
			
			pszErrorText = "H042-36 Incidence must be numeric and between 0 and 999,999"
			txtMessage.Text = pszErrorText
			Exit Sub
			
		End If
		
		' CleanTheString works on the shared pszCleanString: the value goes in, the call runs, and
		' the result is read back. The cleaned text is written to the box, so the parameters below
		' use it.
		pszCleanString = Trim(txtDescription.Text)
		CleanTheString()
		txtDescription.Text = pszCleanString
		
		If Len(Trim(txtAbbreviation.Text)) = 0 Then
			
			pszErrorText = "H042-39 Abbreviation cannot be blank"
			txtMessage.Text = pszErrorText
			Exit Sub
			
		End If
		
		pszCleanString = Trim(txtAbbreviation.Text)
		CleanTheString()
		txtAbbreviation.Text = pszCleanString
		
		OpenLocalDatabaseConnection()
		If pszDatabaseStatus = "none" Then
			Exit Sub
		End If
		
		'Make sure the new description is not in use
		pszSQL = "SELECT ky_syndrome_id FROM tblSyndromes "
		pszSQL = pszSQL & "WHERE ch_syndrome_desc = ? "
		' The current ID is excluded, so saving a syndrome with its own unchanged description
		' passes this check.
		pszSQL = pszSQL & "AND ky_syndrome_id <> " & pintH042SyndromeID
		
		Dim cmdH042ID As New OleDb.OleDbCommand(pszSQL, cn)
		cmdH042ID.Parameters.AddWithValue("?", Trim(txtDescription.Text))
		Dim readrH042ID As OleDb.OleDbDataReader = cmdH042ID.ExecuteReader()
		
		If Err.Number Then
			
			pszErrorText = "H042-69 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H042-69 " & pszSQL
			WriteDiagnostics()
			cn.Close()
			Exit Sub
			
		End If
		
		' Any other row with this description blocks the update. Both reader and connection are
		' closed before leaving.
		If readrH042ID.HasRows Then
			
			readrH042ID.Close()
			cn.Close()
			
			pszErrorText = "H042-72 Description already exists "
			txtMessage.Text = pszErrorText
			WriteDiagnostics()
			pszErrorText = "H042-72 " & pszSQL
			WriteDiagnostics()
			Exit Sub
			
		End If
		
		'Update the syndrome information.
		readrH042ID.Close()
		
		' The three "?" are bound in order: category, description, abbreviation. Incidence and ID
		' were validated or parsed as numbers and are concatenated.
		pszSQL = "UPDATE tblSyndromes SET cc_category = ?,ch_syndrome_desc = ?,"
		pszSQL = pszSQL & "num_incidence = " & pintIncidence & ",ch_abbreviation = ? "
		pszSQL = pszSQL & "WHERE ky_syndrome_id = " & pintH042SyndromeID
		
		Dim cmdH042B1 As New OleDb.OleDbCommand(pszSQL, cn)
		' An unset category code is sent as an empty string, not Nothing.
		cmdH042B1.Parameters.AddWithValue("?", If(pszH042CategoryCode, ""))
		cmdH042B1.Parameters.AddWithValue("?", Trim(txtDescription.Text))
		cmdH042B1.Parameters.AddWithValue("?", Trim(txtAbbreviation.Text))
		cmdH042B1.ExecuteNonQuery()
		
		If Err.Number Then
			
			pszErrorText = "H042-75 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H042-75 " & pszSQL
			WriteDiagnostics()
			
		Else
			
			txtMessage.Text = "H042-78 update successful"
			
		End If
		
		cn.Close()
		
	End Sub

	''' <summary>
	''' Deletes by ID with no confirmation step. The rows-affected count is not read, so the success
	''' message appears whenever no error is raised. The form stays open with the same ID.
	''' </summary>
	Private Sub picDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picDelete.Click

		On Error Resume Next

		OpenLocalDatabaseConnection()
		If pszDatabaseStatus = "none" Then
			Exit Sub
		End If

		pszSQL = "DELETE FROM tblSyndromes WHERE ky_syndrome_id = " & pintH042SyndromeID

		Dim cmdH042C As New OleDb.OleDbCommand(pszSQL, cn)
		cmdH042C.ExecuteNonQuery()

		If Err.Number Then

			pszErrorText = "H042-81 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H042-81 " & pszSQL
			WriteDiagnostics()

		Else

			txtMessage.Text = "H042-84 delete successful"

		End If

		cn.Close()

	End Sub
	''' <summary>
	''' Copies the description and ID into frmIMSH035's text boxes before showing it, so that form
	''' opens on this syndrome.
	''' </summary>
	Private Sub picGenes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picGenes.Click
		
		Me.Hide()
		My.Forms.frmIMSH035.txtDescription.Text = Trim(txtDescription.Text)
		My.Forms.frmIMSH035.txtSyndromeID.Text = txtSyndromeID.Text
		My.Forms.frmIMSH035.Show()
		
	End Sub
	
	Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
		
		Me.Hide()
		My.Forms.frmIMSH000.Show()
		
	End Sub
	
	''' <summary>
	''' Returns to frmIMSH033 and hides this form without closing it.
	''' </summary>
	Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
		
		Me.Hide()
		My.Forms.frmIMSH033.Show()
		
	End Sub
	
	''' <summary>
	''' EndTheApp runs on close. Cancel is written back with the value it had before the call, so
	''' the close goes ahead unless it was already cancelled.
	''' </summary>
	Private Sub frmIMSH042_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim Cancel As Boolean = eventArgs.Cancel
        EndTheApp()
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' A right-click opens frmIMSH025 with this form's name and caption placed in its txtFrom box.
	''' </summary>
	Private Sub frmIMSH042_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
		
		On Error Resume Next
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			My.Forms.frmIMSH025.txtFrom.Text = Me.Name & " " & CStr(Me.Text)
			My.Forms.frmIMSH025.Show()
			If Err.Number Then
				pszErrorText = "H042-96 " & Err.Number & " " & Err.Description
				WriteDiagnostics()
			End If
		End If
		
	End Sub
	
End Class
