' Maintains the tblCommonCodes rows for one language: rows whose value is 'AA' name the code
' types, and every other row is a value of a type. Activation resets the fields and loads the
' types into lstTypes, with the matching type codes in arrTypes. Picking a type loads its values
' into lstCodes, and picking a value fills the text boxes and enables update. Add and update check
' for duplicates, write on the shared connection cn and reload the values. Each handler runs under
' On Error Resume Next, tests Err.Number afterwards, and reports through pszErrorText,
' WriteDiagnostics and txtMessage.
Option Strict Off
Option Explicit On
Public Class frmIMSH029
	Inherits System.Windows.Forms.Form
	
	'*******************************************************************************************
	' frmIMSH029.FRM - Common Codes                                                            *
	'                                                                                          *
	' Comments: Windows VB form support for adding, updating, and listing COMMONCODES table    *
	'           entries                                                                        *
	'*******************************************************************************************
	Dim pintH029Index As Integer
	''' <summary>
	''' Current description, type and value. They are set by list selection and by the LostFocus
	''' handlers, and are passed as query parameters by FillTheValues, picAdd_click and
	''' picUpdate_click.
	''' </summary>
	Dim pszH029CommonDesc As String
	Dim pszH029CommonType As String
	Dim pszH029CommonValue As String
	''' <summary>
	''' Reset from pszDefaultLanguage on every activation. Each query passes it through If(x, ""),
	''' so a Nothing language is sent as an empty string.
	''' </summary>
	Dim pszH029CommonLanguage As String
	
	'array to hold common codes
	Dim arrTypes() As String
	
	''' <summary>
	''' Places the form at the top-left corner and gives it the size and icon of frmIMSH000.
	''' </summary>
	Private Sub frmIMSH029_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Errors do not stop the routine; only the last error still set in Err is logged as
		' H029-00.
		On Error Resume Next
		
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Left = 0
		Me.Top = 0
		Me.Width = frmIMSH000.Width
		Me.Height = frmIMSH000.Height
		Me.Icon = frmIMSH000.Icon
		
		If Err.Number Then
			pszErrorText = "H029-00 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
		End If
		
	End Sub
	
	''' <summary>
	''' Runs each time the form becomes active, including on return from the menu, so the language,
	''' colours, fields and type list are reset on every visit.
	''' </summary>
	Private Sub frmIMSH029_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		
		On Error Resume Next
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		
		pszErrorText = "H029-01 activated at " & Now
		WriteDiagnostics()
		
		pszH029CommonLanguage = pszDefaultLanguage
		
		txtMessage.Text = ""
		
		Me.BackColor = frmIMSH000.BackColor
		lblDesc.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblTypes.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblValue.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		btnEnglish.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		btnSpanish.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		grpLanguage.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtAdd.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtType.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtUpdate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtValue.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		lstCodes.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		lstTypes.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		
		' Clears the selection state and reloads the type list for the language just set.
		Call InitializeTheFields()
		
		If Err.Number Then
			pszErrorText = "H029-03 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
		End If
		
	End Sub
	
	''' <summary>
	''' Loads the type header rows (value 'AA') in description order. Each description goes into
	''' lstTypes and its type code into arrTypes at the same index, so lstTypes.SelectedIndex
	''' indexes arrTypes directly.
	''' </summary>
	Private Sub FillTheTypesList()

		On Error Resume Next

		Dim olecommand As OleDb.OleDbCommand
		Dim olereader As OleDb.OleDbDataReader

		lstCodes.Clear()

		lstTypes.Items.Clear()

		Call OpenLocalDatabaseConnection()
		
		' When no connection could be opened, both lists stay empty and no message is shown.
		If pszDatabaseStatus = "none" Then Exit Sub
		
		pszSQL = "SELECT ch_common_desc,cc_common_type "
		pszSQL = pszSQL & "FROM tblCommonCodes "
		pszSQL = pszSQL & "WHERE cc_language = ? "
		pszSQL = pszSQL & "AND cc_common_value = 'AA' "
		pszSQL = pszSQL & "ORDER BY ch_common_desc"

		olecommand = New OleDb.OleDbCommand(pszSQL, cn)
		' OleDb binds the ? markers by position, so the parameter names are ignored and the
		' AddWithValue order must match the order of the ? markers.
		olecommand.Parameters.AddWithValue("@language", If(pszH029CommonLanguage, ""))
		olereader = olecommand.ExecuteReader

		If (Err.Number) Then
			pszErrorText = "H029-06 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H029-06 " & pszSQL
			WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If
		
		' arrTypes grows by one element per row read; after three rows its bounds are 0 to 2,
		' matching list indexes 0 to 2.
		pintH029Index = 0
		While olereader.Read
			
			lstTypes.Items.Add(CStr(olereader.Item(0).ToString))

			ReDim Preserve arrTypes(pintH029Index)

			arrTypes(pintH029Index) = CStr(olereader.Item(1).ToString)
			
			pintH029Index = pintH029Index + 1
			
			If (Err.Number) Then
				pszErrorText = "H029-09 " & Err.Number & " " & Err.Description
				WriteDiagnostics()
				txtMessage.Text = pszErrorText
				pszErrorText = "H029-09 " & pszSQL
				WriteDiagnostics()
				Exit While
			End If
			
		End While
		
		olereader.Close()
		cn.Close()
		
		If (Err.Number) Then
			pszErrorText = "H029-12 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
		End If
		
	End Sub
	
	''' <summary>
	''' When the selection is cleared, SelectedIndex is -1 and arrTypes(-1) raises an error, logged
	''' as H029-15. That line is skipped, so pszH029CommonType keeps its previous value. The value
	''' and description are still cleared, and FillTheValues still runs.
	''' </summary>
	Private Sub lstTypes_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstTypes.SelectedIndexChanged
		
		On Error Resume Next

		pszH029CommonType = arrTypes(lstTypes.SelectedIndex)
		
		txtType.Text = pszH029CommonType
		txtValue.Text = ""
		txtDescription.Text = ""
		pszH029CommonValue = ""
		pszH029CommonDesc = ""
		
		If Err.Number Then
			pszErrorText = "H029-15 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
		End If
		
		Call FillTheValues()
		
	End Sub
	
	''' <summary>
	''' Lists the values of pszH029CommonType in the current language, sorted by description. Update
	''' stays disabled until a row is picked in lstCodes.
	''' </summary>
	Private Sub FillTheValues()

		Dim itemX As ListViewItem
		Dim items(2) As String

		Dim olecommand As OleDb.OleDbCommand
		Dim olereader As OleDb.OleDbDataReader

		On Error Resume Next
		
		' Clear on a ListView removes its columns as well as its items, so the two columns are
		' added again on every call.
		lstCodes.Clear()
		txtUpdate.Enabled = False
		picUpdate.Enabled = False

		lstCodes.Columns.Add("Value", 60, HorizontalAlignment.Left)
		lstCodes.Columns.Add("Description", 240, HorizontalAlignment.Left)
		
		Call OpenLocalDatabaseConnection()
		
		If pszDatabaseStatus = "none" Then Exit Sub
		
		pszSQL = "SELECT cc_common_value,ch_common_desc "
		pszSQL = pszSQL & "FROM tblCommonCodes "
		pszSQL = pszSQL & "WHERE cc_language = ? "
		' Excludes the 'AA' row, which only names the type, and keeps the real values of the
		' chosen type.
		pszSQL = pszSQL & "AND cc_common_value <> 'AA' AND cc_common_type = ? "
		pszSQL = pszSQL & "ORDER BY ch_common_desc"

		olecommand = New OleDb.OleDbCommand(pszSQL, cn)
		olecommand.Parameters.AddWithValue("@language", If(pszH029CommonLanguage, ""))
		olecommand.Parameters.AddWithValue("@type", pszH029CommonType)
		olereader = olecommand.ExecuteReader

		If (Err.Number) Then
			pszErrorText = "H029-18 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H029-18 " & pszSQL
			WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If

		' Each row becomes a ListViewItem whose first subitem is the trimmed value and whose
		' second is the trimmed description. lstCodes_SelectedIndexChanged reads them back in that
		' order.
		While olereader.Read

			items(0) = Trim(CStr(olereader.Item(0).ToString))
			items(1) = Trim(CStr(olereader.Item(1).ToString))

			itemX = New ListViewItem(items)
			
			lstCodes.Items.Add(itemX)
			
			If Err.Number Then
				pszErrorText = "H029-21 " & Err.Number & " " & Err.Description
				WriteDiagnostics()
				txtMessage.Text = pszErrorText
				pszErrorText = "H029-21 " & pszSQL
				WriteDiagnostics()
				Exit While
			End If

		End While

		olereader.Close()
		cn.Close()
		
		If (Err.Number) Then
			pszErrorText = "H029-24 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
		End If
		
	End Sub
	
	''' <summary>
	''' The event also fires when items are deselected, so an empty selection is ignored.
	''' </summary>
	Private Sub lstCodes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCodes.SelectedIndexChanged
		
		On Error Resume Next

		If lstCodes.SelectedItems.Count < 1 Then Exit Sub
		
		txtValue.Text = Trim(lstCodes.SelectedItems.Item(0).SubItems(0).Text)
		' This stored value is the key that picUpdate_click uses to find the row to change.
		pszH029CommonValue = Trim(lstCodes.SelectedItems.Item(0).SubItems(0).Text)
		
		txtDescription.Text = Trim(lstCodes.SelectedItems.Item(0).SubItems(1).Text)
		pszH029CommonDesc = Trim(lstCodes.SelectedItems.Item(0).SubItems(1).Text)
		
		txtUpdate.Enabled = True
		picUpdate.Enabled = True
		
		If Err.Number Then
			pszErrorText = "H029-27 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
		End If
		
	End Sub
	
	''' <summary>
	''' Any close of this form calls EndTheApp. Cancel is read before the call and written back
	''' after it, so the close goes ahead or is cancelled as it was on entry.
	''' </summary>
	Private Sub frmIMSH029_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		
		Dim Cancel As Short = eventArgs.Cancel

		Call EndTheApp()

		eventArgs.Cancel = Cancel
		
	End Sub

	''' <summary>
	''' Checks run in order: the cleaned description is not empty, the type is exactly 2 characters,
	''' and the value is exactly 2 characters. Then come two duplicate checks, and only then the
	''' INSERT. For example, type "A" stops at H029-31 and value "ABC" stops at H029-32.
	''' </summary>
	Private Sub picAdd_click(ByVal eventsender As System.Object, ByVal eventargs As System.EventArgs) Handles picAdd.Click
		
		On Error Resume Next

		Dim olecommand As OleDb.OleDbCommand
		Dim olereader As OleDb.OleDbDataReader

		' CleanTheString works in place on the shared pszCleanString, so the text is loaded first
		' and read back after the call.
		pszCleanString = Trim(txtDescription.Text)
		Call CleanTheString()
		txtDescription.Text = pszCleanString
		pszH029CommonDesc = pszCleanString

		If Len(Trim(txtDescription.Text)) < 1 Then
			pszErrorText = "H029-30 description must be at least 1 character "
			txtMessage.Text = pszErrorText
			WriteDiagnostics()
			Exit Sub
		End If
		
		If Len(Trim(pszH029CommonType)) <> 2 Then
			pszErrorText = "H029-31 choose a common type"
			txtMessage.Text = pszErrorText
			WriteDiagnostics()
			Exit Sub
		End If

		If Len(Trim(txtValue.Text)) <> 2 Then
			pszErrorText = "H029-32 choose a common value"
			txtMessage.Text = pszErrorText
			WriteDiagnostics()
			Exit Sub
		End If

		Call OpenLocalDatabaseConnection()
		
		If pszDatabaseStatus = "none" Then Exit Sub
		
		pszSQL = "SELECT ch_common_desc "
		pszSQL = pszSQL & "FROM tblCommonCodes "
		pszSQL = pszSQL & "WHERE cc_language = ? "
		pszSQL = pszSQL & "AND cc_common_value = ? "
		pszSQL = pszSQL & "AND cc_common_type = ?"

		olecommand = New OleDb.OleDbCommand(pszSQL, cn)
		olecommand.Parameters.AddWithValue("@language", If(pszH029CommonLanguage, ""))
		' Add takes the value from the text box, not from pszH029CommonValue.
		olecommand.Parameters.AddWithValue("@value", Trim(txtValue.Text))
		olecommand.Parameters.AddWithValue("@type", pszH029CommonType)
		olereader = olecommand.ExecuteReader

		If (Err.Number) Then
			pszErrorText = "H029-33 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H029-33 " & pszSQL
			WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If

		' A row here means the language/type/value key already exists.
		If (olereader.HasRows) Then
			pszErrorText = "H029-36 this type, language and value exists"
			txtMessage.Text = pszErrorText
			WriteDiagnostics()
			pszErrorText = "H029-36 " & pszSQL
			WriteDiagnostics()
			olereader.Close()
			cn.Close()
			Exit Sub
		End If
		
		' The reader is closed before the next command runs on cn.
		olereader.Close()
		pszSQL = "SELECT cc_common_value "
		pszSQL = pszSQL & "FROM tblCommonCodes "
		pszSQL = pszSQL & "WHERE cc_language = ? "
		pszSQL = pszSQL & "AND ch_common_desc = ? "
		pszSQL = pszSQL & "AND cc_common_type = ?"

		' Rejects a second value of the same type and language that has the same description.
		olecommand = New OleDb.OleDbCommand(pszSQL, cn)
		olecommand.Parameters.AddWithValue("@language", If(pszH029CommonLanguage, ""))
		olecommand.Parameters.AddWithValue("@desc", pszH029CommonDesc)
		olecommand.Parameters.AddWithValue("@type", pszH029CommonType)
		olereader = olecommand.ExecuteReader

		If (Err.Number) Then
			pszErrorText = "H029-39 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H029-39 " & pszSQL
			WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If

		If (olereader.HasRows) Then
			pszErrorText = "H029-42 this description already exists for this type and language"
			txtMessage.Text = pszErrorText
			WriteDiagnostics()
			pszErrorText = "H029-42 " & pszSQL
			WriteDiagnostics()
			olereader.Close()
			cn.Close()
			Exit Sub
		End If

		olereader.Close()
		pszSQL = "INSERT INTO tblCommonCodes(cc_language,cc_common_type,cc_common_value,"
		pszSQL = pszSQL & "ch_common_desc) " & "VALUES (?,"
		pszSQL = pszSQL & "?,?,"
		pszSQL = pszSQL & "?)"

		olecommand = New OleDb.OleDbCommand(pszSQL, cn)
		olecommand.Parameters.AddWithValue("@language", If(pszH029CommonLanguage, ""))
		olecommand.Parameters.AddWithValue("@type", pszH029CommonType)
		olecommand.Parameters.AddWithValue("@value", Trim(txtValue.Text))
		olecommand.Parameters.AddWithValue("@desc", pszH029CommonDesc)
		' ExecuteNonQuery returns the number of rows written, which is stored in pintH029Index.
		pintH029Index = olecommand.ExecuteNonQuery()

		If Err.Number Then
			pszErrorText = "H029-45 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H029-45 " & pszSQL
			WriteDiagnostics()
		Else
			picUpdate.Enabled = False
			txtUpdate.Enabled = False

			txtMessage.Text = "H029-48 add successful"
		End If

		cn.Close()
		
		' Reloads the values whether the insert succeeded or not, so lstCodes shows what the table
		' now holds.
		Call FillTheValues()
		
	End Sub
	
	''' <summary>
	''' Hide does not raise Closing, so EndTheApp is not called. Activated reinitializes the form
	''' when it is shown again.
	''' </summary>
	Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
		
		On Error Resume Next

		Me.Hide()
		frmIMSH000.Show()
		
	End Sub
	
	''' <summary>
	''' Changes only the description. The row is found by pszH029CommonType and pszH029CommonValue,
	''' which come from the list selection or from the LostFocus handlers.
	''' </summary>
	Private Sub picUpdate_click(ByVal eventsender As System.Object, ByVal eventargs As System.EventArgs) Handles picUpdate.Click
		
		On Error Resume Next

		Dim olecommand As OleDb.OleDbCommand
		Dim olereader As OleDb.OleDbDataReader

		pszCleanString = Trim(txtDescription.Text)
		Call CleanTheString()
		txtDescription.Text = pszCleanString
		pszH029CommonDesc = pszCleanString
		
		If Len(Trim(txtDescription.Text)) < 1 Then
			pszErrorText = "H029-51 description must be at least 1 character "
			txtMessage.Text = pszErrorText
			WriteDiagnostics()
			Exit Sub
		End If

		Call OpenLocalDatabaseConnection()
		
		If pszDatabaseStatus = "none" Then Exit Sub
		
		pszSQL = "SELECT ch_common_desc "
		pszSQL = pszSQL & "FROM tblCommonCodes "
		pszSQL = pszSQL & "WHERE cc_language = ? "
		pszSQL = pszSQL & "AND cc_common_value = ? "
		pszSQL = pszSQL & "AND cc_common_type = ?"

		olecommand = New OleDb.OleDbCommand(pszSQL, cn)
		olecommand.Parameters.AddWithValue("@language", If(pszH029CommonLanguage, ""))
		olecommand.Parameters.AddWithValue("@value", pszH029CommonValue)
		olecommand.Parameters.AddWithValue("@type", pszH029CommonType)
		olereader = olecommand.ExecuteReader

		If (Err.Number) Then
			pszErrorText = "H029-54 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H029-54 " & pszSQL
			WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If

		' Only the no-rows case acts: updating a key that does not exist is refused, with a hint
		' to add it instead.
		If (olereader.HasRows) Then
		Else
			pszErrorText = "H029-57 this type, language and value does not exist - do an add"
			txtMessage.Text = pszErrorText
			WriteDiagnostics()
			pszErrorText = "H029-57 " & pszSQL
			WriteDiagnostics()
			olereader.Close()
			cn.Close()
			Exit Sub
		End If

		olereader.Close()
		' Looks for the same description under a different value. Because the row's own value is
		' excluded, saving value "01" with its existing description "Red" passes this check, but
		' giving it a description already used by "02" is refused with H029-63.
		pszSQL = "SELECT cc_common_value "
		pszSQL = pszSQL & "FROM tblCommonCodes "
		pszSQL = pszSQL & "WHERE cc_language = ? "
		pszSQL = pszSQL & "AND cc_common_value <> ? "
		pszSQL = pszSQL & "AND ch_common_desc = ? "
		pszSQL = pszSQL & "AND cc_common_type = ?"

		olecommand = New OleDb.OleDbCommand(pszSQL, cn)
		olecommand.Parameters.AddWithValue("@language", If(pszH029CommonLanguage, ""))
		olecommand.Parameters.AddWithValue("@value", pszH029CommonValue)
		olecommand.Parameters.AddWithValue("@desc", pszH029CommonDesc)
		olecommand.Parameters.AddWithValue("@type", pszH029CommonType)
		olereader = olecommand.ExecuteReader

		If (Err.Number) Then
			pszErrorText = "H029-60 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H029-60 " & pszSQL
			WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If

		If (olereader.HasRows) Then
			pszErrorText = "H029-63 this description already exists for this type and language"
			txtMessage.Text = pszErrorText
			WriteDiagnostics()
			pszErrorText = "H029-63 " & pszSQL
			WriteDiagnostics()
			olereader.Close()
			cn.Close()
			Exit Sub
		End If
		
		olereader.Close()
		' Here the ? order is description, type, value, language, and the parameters are added in
		' that same order.
		pszSQL = "UPDATE tblCommonCodes SET ch_common_desc = ? "
		pszSQL = pszSQL & "WHERE cc_common_type = ? "
		pszSQL = pszSQL & "AND cc_common_value = ? "
		pszSQL = pszSQL & "AND cc_language = ? "

		olecommand = New OleDb.OleDbCommand(pszSQL, cn)
		olecommand.Parameters.AddWithValue("@desc", pszH029CommonDesc)
		olecommand.Parameters.AddWithValue("@type", pszH029CommonType)
		olecommand.Parameters.AddWithValue("@value", pszH029CommonValue)
		olecommand.Parameters.AddWithValue("@language", If(pszH029CommonLanguage, ""))
		pintH029Index = olecommand.ExecuteNonQuery()

		If Err.Number Then
			pszErrorText = "H029-66 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H029-66 " & pszSQL
			WriteDiagnostics()
		Else
			picUpdate.Enabled = False
			txtUpdate.Enabled = False

			txtMessage.Text = "H029-69 Update successful"
		End If

		cn.Close()

		' Reloads the values, which also clears the selection and disables update again.
		Call FillTheValues()

	End Sub
	
	''' <summary>
	''' Clears the current type, value and description and their text boxes, disables update,
	''' empties lstCodes and reloads the types from the database.
	''' </summary>
	Private Sub InitializeTheFields()
		
		On Error Resume Next

		txtDescription.Text = ""
		txtType.Text = ""
		txtValue.Text = ""
		pszH029CommonValue = ""
		pszH029CommonType = ""
		pszH029CommonDesc = ""
		txtUpdate.Enabled = False
		picUpdate.Enabled = False
		
		lstCodes.Clear()
		
		FillTheTypesList()
		
		If Err.Number Then
			pszErrorText = "H029-72 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
		End If
		
	End Sub
	
	''' <summary>
	''' Copies a typed type code, once cleaned, into pszH029CommonType. This lets add use a type
	''' that was not picked from lstTypes; lstTypes itself is not changed.
	''' </summary>
	Private Sub txtType_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtType.LostFocus

		On Error Resume Next

		pszCleanString = Trim(txtType.Text)
		Call CleanTheString()
		txtType.Text = pszCleanString
		pszH029CommonType = Trim(txtType.Text)
		
		If Err.Number Then
			pszErrorText = "H029-75 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
		End If
		
	End Sub
	
	''' <summary>
	''' A value typed here replaces pszH029CommonValue, which changes the key that picUpdate_click
	''' uses to find the row.
	''' </summary>
	Private Sub txtValue_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValue.LostFocus
		
		On Error Resume Next

		pszCleanString = Trim(txtValue.Text)
		Call CleanTheString()
		txtValue.Text = pszCleanString
		pszH029CommonValue = Trim(txtValue.Text)
		
		If Err.Number Then
			pszErrorText = "H029-78 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
		End If
		
	End Sub
	
	''' <summary>
	''' Keeps pszH029CommonDesc equal to the cleaned text. Add and update clean and copy it again
	''' before validating.
	''' </summary>
	Private Sub txtDescription_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.LostFocus
		
		On Error Resume Next

		pszCleanString = Trim(txtDescription.Text)
		Call CleanTheString()
		txtDescription.Text = pszCleanString
		pszH029CommonDesc = Trim(txtDescription.Text)
		
		If Err.Number Then
			pszErrorText = "H029-81 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
		End If
		
	End Sub
	
	''' <summary>
	''' A click on this caption runs the same add routine as the picture button.
	''' </summary>
	Private Sub txtAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAdd.Click
		
		On Error Resume Next

		Call picAdd_click(picAdd, New System.EventArgs())
		
	End Sub
	
	Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
		
		On Error Resume Next

		Call picMenu_Click(picMenu, New System.EventArgs())
		
	End Sub
	
	''' <summary>
	''' Runs the picture button's update routine, which has its own error handling.
	''' </summary>
	Private Sub txtUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUpdate.Click
		
		Call picUpdate_click(picUpdate, New System.EventArgs())
		
	End Sub
	
	''' <summary>
	''' A right-click opens frmIMSH025, with this form's name and caption placed in its txtFrom box.
	''' </summary>
	Private Sub frmIMSH029_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
		
		On Error Resume Next

		If e.Button = Windows.Forms.MouseButtons.Right Then
			frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
			frmIMSH025.Show()
			If (Err.Number) Then
				pszErrorText = "H029-96 " & Err.Number & " " & Err.Description
				WriteDiagnostics()
			End If
		End If

	End Sub

End Class
