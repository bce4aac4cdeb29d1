' Maintains the user table through one form. Each time the form is activated it loads the
' selectable user roles from the common-codes table and the active users into two lists, and
' picking a user row copies that user's names and logon into the edit boxes. Add, Update and
' Disable check those boxes, look for a clashing name combination or logon among active rows,
' write to tblUsers, then reload the user list through FillTheUsers. Two form fields carry the
' selection between handlers: the user ID, where 0 means none selected, and the chosen role code;
' a successful write clears both. Errors are caught with On Error Resume Next and reported into
' txtMessage and the diagnostics log through the shared pszErrorText and WriteDiagnostics.
Imports System.ComponentModel
Imports System.Data.OleDb

Public Class frmIMSH010
	'program level variables
	Dim pintH010Index As Integer
	''' <summary>
	''' Selected user's key. 0 means no user is chosen, and Update and Disable refuse to run while
	''' it is 0.
	''' </summary>
	Dim pintH010UserID As Integer
	''' <summary>
	''' Role code for the picked role. It stays empty until a role is clicked, and while it is empty
	''' Update leaves the stored role unchanged.
	''' </summary>
	Dim pszH010UserRole As String
	Dim arrUserRoles() As String
	''' <summary>
	''' Each user's key, held at the same index as that user's row in lstUsers, in the order
	''' FillTheUsers added the rows.
	''' </summary>
	Dim arrUserIDs() As Integer
	''' <summary>
	''' Sizes the form to match frmIMSH000, places it at the top-left corner and takes its icon.
	''' </summary>
	Private Sub frmIMSH010_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load

		On Error Resume Next
		Me.WindowState = FormWindowState.Normal
		Me.Top = 0
		Me.Left = 0
		Me.Width = frmIMSH000.Width
		Me.Height = frmIMSH000.Height
		Me.Icon = frmIMSH000.Icon
		' With Resume Next, this single check after the group catches an error raised by any of
		' the lines above it.
		If Err.Number <> 0 Then
			pszErrorText = "H010-00 " & Err.Number & " " & Err.Description
			Call WriteDiagnostics()
			Exit Sub
		End If
	End Sub

	''' <summary>
	''' Activated runs whenever the form gains focus, including each return from the menu, so all
	''' state is reset here. The selection is cleared, Add, Update and Disable stay off until a pick
	''' enables them, and both lists are reloaded.
	''' </summary>
	Private Sub frmIMSH010_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

		Dim cmd As OleDbCommand
		Dim RDR As OleDbDataReader
		On Error Resume Next
		pszErrorText = "H010-01 activated at  " & CStr(Now)
		Call WriteDiagnostics()
		Me.WindowState = FormWindowState.Normal
		Me.txtMessage.Text = ""
		Me.BackColor = frmIMSH000.BackColor

		pintH010UserID = 0

		Me.txtAdd.Enabled = False
		Me.picAdd.Enabled = False
		Me.txtDisable.Enabled = False
		Me.picDisable.Enabled = False
		Me.txtUpdate.Enabled = False
		Me.picUpdate.Enabled = False

		Me.lblFirstName.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		Me.lblLastName.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		Me.lblLogon.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		Me.lblMiddleName.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		Me.lblSystemRole.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		Me.lblUsers.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)

		Me.lstRoles.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		Me.lstUsers.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		Me.txtAdd.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		Me.txtDisable.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		Me.txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		Me.txtUpdate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

		Me.txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

		Me.txtFirstName.Text = ""
		Me.txtMiddleName.Text = ""
		Me.txtLastName.Text = ""
		Me.txtLogon.Text = ""
		Me.txtMessage.Text = ""
		pszH010UserRole = ""
		Me.lstRoles.Items.Clear()
		Me.lstUsers.Items.Clear()

		' OpenLocalDatabaseConnection opens the shared cn and reports failure through
		' pszDatabaseStatus. The value "none" leaves the form with both lists empty.
		Call OpenLocalDatabaseConnection()
		If pszDatabaseStatus = "none" Then
			Exit Sub
		End If
		' Role choices are the common codes of type UR in the default language, sorted by
		' description. The code AA is left out, so it can never be picked here.
		pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
		pszSQL = pszSQL & "WHERE cc_common_type = 'UR' AND cc_language = ? "
		pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
		pszSQL = pszSQL & "ORDER BY ch_common_desc"
		cmd = New OleDbCommand(pszSQL, cn)
		' OleDb binds ? placeholders by position, not by name. Appending "" turns a Nothing
		' language into an empty string.
		cmd.Parameters.AddWithValue("@language", pszDefaultLanguage & "")
		RDR = cmd.ExecuteReader
		If Err.Number <> 0 Then
			pszErrorText = "H010-03 " & Err.Number & " " & Err.Description
			Call WriteDiagnostics()
			Me.txtMessage.Text = pszErrorText
			pszErrorText = "H010-03 " & pszSQL
			Call WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If
		pintH010Index = 0
		If RDR.HasRows = True Then
			Do While RDR.Read()
				Me.lstRoles.Items.Add(CStr(RDR.Item(0).ToString))
				' The array grows by one slot per row. For example, three roles fill lstRoles rows
				' 0 to 2 and arrUserRoles(0) to (2).
				ReDim Preserve arrUserRoles(pintH010Index)
				arrUserRoles(pintH010Index) = CStr(RDR.Item(1).ToString)
				pintH010Index = pintH010Index + 1
				' Err is checked on every row, so the first failure stops the loop instead of
				' adding more rows.
				If Err.Number <> 0 Then
					pszErrorText = "H010-06 " & Err.Number & " " & Err.Description
					Call WriteDiagnostics()
					Me.txtMessage.Text = pszErrorText
					pszErrorText = "H010-06 " & pszSQL
					Call WriteDiagnostics()
					Exit Do
				End If
			Loop
		Else
			' An empty role list is only logged and shown; the user list is still loaded below.
			pszErrorText = "H010-09 no UR common codes found "
			Call WriteDiagnostics()
			Me.txtMessage.Text = pszErrorText
			pszErrorText = "H010-09 " & pszSQL
			Call WriteDiagnostics()
		End If
		' The reader and connection are closed before FillTheUsers because that method opens the
		' shared connection itself.
		RDR.Close()
		cn.Close()
        Call FillTheUsers()
        If Err.Number <> 0 Then
            pszErrorText = "H010-12 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
            Exit Sub
        End If

    End Sub
    Private Sub lstRoles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstRoles.SelectedIndexChanged
        On Error Resume Next
        If Me.lstRoles.SelectedIndex < 0 Then Exit Sub
        Me.txtAdd.Enabled = True
        Me.picAdd.Enabled = True
        ' arrUserRoles holds the codes in the same order as the descriptions shown in lstRoles, so
        ' the selected index gives the code to store. With no selection the index is -1 and the
        ' handler has already left, so Add stays as it was.
        pszH010UserRole = arrUserRoles(Me.lstRoles.SelectedIndex)
        If Err.Number <> 0 Then
            pszErrorText = "H010-15 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
            Me.txtMessage.Text = pszErrorText
        End If
    End Sub

    Private Sub lstUsers_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstUsers.SelectedIndexChanged
        On Error Resume Next
        ' Clicking another row first fires this handler with nothing selected; the count check
        ' skips that brief state.
        If Me.lstUsers.SelectedItems.Count < 1 Then Exit Sub
        Me.txtUpdate.Enabled = True
        Me.picUpdate.Enabled = True
        Me.txtDisable.Enabled = True
        Me.picDisable.Enabled = True
        ' The row index maps straight to the key because both were filled in the same order. For
        ' example, selecting the third row gives SelectedIndices(0) = 2 and the key in
        ' arrUserIDs(2).
        pintH010UserID = arrUserIDs(Me.lstUsers.SelectedIndices(0))
        ' SubItems(0) is the row's own text, the first name. Middle name, last name and logon
        ' follow in the column order set by FillTheUsers.
        Me.txtFirstName.Text = CStr(Trim(Me.lstUsers.SelectedItems(0).SubItems(0).Text))
        Me.txtMiddleName.Text = CStr(Trim(Me.lstUsers.SelectedItems(0).SubItems(1).Text))
        Me.txtLastName.Text = CStr(Trim(Me.lstUsers.SelectedItems(0).SubItems(2).Text))
        Me.txtLogon.Text = CStr(Trim(Me.lstUsers.SelectedItems(0).SubItems(3).Text))
        If Err.Number <> 0 Then
            pszErrorText = "H010-15 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
            Me.txtMessage.Text = pszErrorText
        End If
    End Sub

    ''' <summary>
    ''' Closing this form ends the whole application through EndTheApp. Cancel is saved before the
    ''' call and written back after it, so whether the close goes ahead is unchanged.
    ''' </summary>
    Private Sub frmIMSH010_Closing(eventSender As Object, eventArgs As CancelEventArgs) Handles Me.Closing
        Dim Cancel As Short = eventArgs.Cancel
        'end the app
        Call EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' The text buttons forward to the picture-box handlers, so both controls of a pair do the same
    ''' thing.
    ''' </summary>
    Private Sub txtAdd_Click(eventSender As Object, eventArgs As EventArgs) Handles txtAdd.Click
        Call picAdd_Click(picAdd, New System.EventArgs())
    End Sub
    Private Sub txtDisable_Click(eventSender As Object, eventArgs As EventArgs) Handles txtDisable.Click
        Call picDisable_Click(picDisable, New System.EventArgs())
    End Sub
    Private Sub txtMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles txtMenu.Click
        Call picMenu_Click(picMenu, New System.EventArgs())
    End Sub
    Private Sub txtUpdate_Click(eventSender As Object, eventArgs As EventArgs) Handles txtUpdate.Click
        Call picUpdate_Click(picUpdate, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Creates a new active user from the four boxes and the picked role. Add is only enabled after
    ''' a role has been clicked.
    ''' </summary>
    Private Sub picAdd_Click(eventSender As Object, eventArgs As EventArgs) Handles picAdd.Click

		Dim cmd As OleDbCommand
		Dim RDR As OleDbDataReader
		On Error Resume Next
		' All four fields are required, including the middle name. The first blank field stops the
		' add with its own message, and nothing is written.
		If Len(Trim(Me.txtFirstName.Text)) = 0 Then
			Me.txtMessage.Text = "H010-21 First name cannot be blank"
			GoTo EventExitSub
		End If
		If Len(Trim(Me.txtMiddleName.Text)) = 0 Then
			Me.txtMessage.Text = "H010-24 Middle name cannot be blank"
			GoTo EventExitSub
		End If
		If Len(Trim(Me.txtLastName.Text)) = 0 Then
			Me.txtMessage.Text = "H010-27 Last name cannot be blank"
			GoTo EventExitSub
		End If
		If Len(Trim(Me.txtLogon.Text)) = 0 Then
			Me.txtMessage.Text = "H010-30 Logon cannot be blank"
			GoTo EventExitSub
		End If

		'48579 first name 
		pszCleanString = Trim(Me.txtFirstName.Text)
		' CleanTheString works on the shared pszCleanString. Each field must be loaded into it
		' before the call and read back right after, so the boxes hold the cleaned values that the
		' checks and the insert use.
		Call CleanTheString()
		Me.txtFirstName.Text = pszCleanString
		'48579 last name 
		pszCleanString = Trim(Me.txtLastName.Text)
		Call CleanTheString()
		Me.txtLastName.Text = pszCleanString
		'48579 logon
		pszCleanString = Trim(Me.txtLogon.Text)
		Call CleanTheString()
		Me.txtLogon.Text = pszCleanString
		'48579 middle name
		pszCleanString = Trim(Me.txtMiddleName.Text)
		Call CleanTheString()
		Me.txtMiddleName.Text = pszCleanString

		Call OpenLocalDatabaseConnection()
		If pszDatabaseStatus = "none" Then
			Exit Sub
		End If

		'check for existing combination of first, middle and last name
		pszSQL = "SELECT ky_user_id FROM tblUsers WHERE ch_first_name = ? AND ch_last_name = "
		' Only rows whose dt_end is still in the future count, so a disabled user's names can be
		' reused. Parameters are added first, last, middle to match the placeholder order, not the
		' column order.
		pszSQL = pszSQL & "? AND ch_middle_name = ? "
		pszSQL = pszSQL & "AND dt_end > #" & DateLiteral(Now) & "#"
		cmd = New OleDbCommand(pszSQL, cn)
		cmd.Parameters.AddWithValue("@first", Trim(Me.txtFirstName.Text))
		cmd.Parameters.AddWithValue("@last", Trim(Me.txtLastName.Text))
		cmd.Parameters.AddWithValue("@middle", Trim(Me.txtMiddleName.Text))
		RDR = cmd.ExecuteReader
		If Err.Number <> 0 Then
			pszErrorText = "H010-33 " & Err.Number & " " & Err.Description
			Call WriteDiagnostics()
			Me.txtMessage.Text = pszErrorText
			pszErrorText = "H010-33 " & pszSQL
			Call WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If
		' A returned row with a non-blank key means the combination is taken. The reader and
		' connection are closed before leaving.
		If RDR.HasRows = True Then
			RDR.Read()
			If Len(Trim(RDR.Item(0).ToString)) > 0 Then
				pszErrorText = "H010-36 This combination of names already exists "
				Call WriteDiagnostics()
				Me.txtMessage.Text = pszErrorText
				RDR.Close()
				cn.Close()
				Exit Sub
			End If
		End If
		RDR.Close()

		'check for existing user logon
		pszSQL = "SELECT ky_user_id FROM tblUsers WHERE dt_end > #" & DateLiteral(Now) & "# AND ch_user_logon = ?"
		' The logon must be unique among active users, whatever the names are.
		cmd = New OleDbCommand(pszSQL, cn)
		cmd.Parameters.AddWithValue("@logon", Trim(Me.txtLogon.Text))
		RDR = cmd.ExecuteReader
		If Err.Number <> 0 Then
			pszErrorText = "H010-39 " & Err.Number & " " & Err.Description
			Call WriteDiagnostics()
			Me.txtMessage.Text = pszErrorText
			pszErrorText = "H010-39 " & pszSQL
			Call WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If
		If RDR.HasRows = True Then
			RDR.Read()
			If Len(Trim(RDR.Item(0).ToString)) > 0 Then
				pszErrorText = "H010-42 This user logon is already in use "
				Call WriteDiagnostics()
				Me.txtMessage.Text = pszErrorText
				RDR.Close()
				cn.Close()
				Exit Sub
			End If
		End If
		RDR.Close()

		' The new row starts now and ends 12/31/9999, so it stays active until Disable moves
		' dt_end. Parameters are added logon, role, first, middle, last to match the ? marks in
		' column order.
		pszSQL = "INSERT INTO tblUsers (dt_start,dt_end,ch_user_logon,cc_user_role,"
		pszSQL = pszSQL & "ch_first_name,ch_middle_name,ch_last_name) VALUES ("
		pszSQL = pszSQL & "#" & DateLiteral(Now) & "#, #12/31/9999#,?,"
		pszSQL = pszSQL & "?,?,"
		pszSQL = pszSQL & "?,?)"
		cmd = New OleDbCommand(pszSQL, cn)
		cmd.Parameters.AddWithValue("@logon", Trim(Me.txtLogon.Text))
		cmd.Parameters.AddWithValue("@role", pszH010UserRole & "")
		cmd.Parameters.AddWithValue("@first", Trim(Me.txtFirstName.Text))
		cmd.Parameters.AddWithValue("@middle", Trim(Me.txtMiddleName.Text))
		cmd.Parameters.AddWithValue("@last", Trim(Me.txtLastName.Text))
		cmd.ExecuteNonQuery()
		If Err.Number <> 0 Then
			pszErrorText = "H010-45 " & Err.Number & " " & Err.Description
			Call WriteDiagnostics()
			Me.txtMessage.Text = pszErrorText
			pszErrorText = "H010-45 " & pszSQL
			Call WriteDiagnostics()
		Else
			Me.txtMessage.Text = "H010-48 Add successful"
			' The role is cleared, so it and Add wait for the next pick, as after Update.
			pszH010UserRole = ""
			Me.lstRoles.ClearSelected()
			Me.txtAdd.Enabled = False
			Me.picAdd.Enabled = False
		End If
		' The list is reloaded whether the insert succeeded or not, and the boxes keep their text
		' either way.
		cn.Close()
        Call FillTheUsers()
EventExitSub:
		Exit Sub
	End Sub

    ''' <summary>
    ''' Disable keeps the row and only sets dt_end to now. Every query that filters on dt_end &gt;
    ''' now, such as the user list and the clash checks, then leaves this user out.
    ''' </summary>
    Private Sub picDisable_Click(eventSender As Object, eventArgs As EventArgs) Handles picDisable.Click
        On Error Resume Next
        ' The key is 0 until a row is picked, and it goes back to 0 after a successful update or
        ' disable.
        If pintH010UserID = 0 Then
            pszErrorText = "H010-51 Please select a user"
            Me.txtMessage.Text = pszErrorText
            Exit Sub
        End If
        Call OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        pszSQL = "UPDATE tblUsers SET dt_end = # " & DateLiteral(Now()) & "# WHERE ky_user_id = " & pintH010UserID
        Dim cmd = New OleDbCommand(pszSQL, cn)
        cmd.ExecuteNonQuery()
        If Err.Number <> 0 Then
            pszErrorText = "H010-54 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
            Me.txtMessage.Text = pszErrorText
            pszErrorText = "H010-54 " & pszSQL
            Call WriteDiagnostics()
        Else
            pszErrorText = "H010-57 User " & pintH010UserID & " disabled"
            Me.txtMessage.Text = pszErrorText
            Call WriteDiagnostics()
            pintH010UserID = 0
            pszH010UserRole = ""
        End If
        ' Whatever the outcome, the buttons are turned off and the boxes cleared, so the next
        ' action needs a new pick.
        cn.Close()
        FillTheUsers()
        Me.txtAdd.Enabled = False
        Me.txtDisable.Enabled = False
        Me.txtUpdate.Enabled = False
        Me.picAdd.Enabled = False
        Me.picDisable.Enabled = False
        Me.picUpdate.Enabled = False
        Me.txtFirstName.Text = ""
        Me.txtMiddleName.Text = ""
        Me.txtLastName.Text = ""
        Me.txtLogon.Text = ""

    End Sub
    ''' <summary>
    ''' Reloads lstUsers and arrUserIDs with the active users, sorted by last name then first name.
    ''' It is called from Activated and after every write.
    ''' </summary>
    Private Sub FillTheUsers()

        Dim cmd As OleDbCommand
        Dim RDR As OleDbDataReader
        Dim arrUsers(4) As String
        Dim lviItem As ListViewItem


        On Error Resume Next
        'first, empty the listview control if necessary
        Me.lstUsers.Clear()

        Call OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        pszSQL = "SELECT ch_first_name,ch_middle_name,ch_last_name,ch_user_logon,ky_user_id "
        pszSQL = pszSQL & "FROM tblUsers "
        pszSQL = pszSQL & "WHERE dt_end > #" & DateLiteral(Now()) & "# ORDER BY ch_last_name,ch_first_name "
        cmd = New OleDbCommand(pszSQL, cn)
        RDR = cmd.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H010-60 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
            Me.txtMessage.Text = pszErrorText
            pszErrorText = "H010-60 " & pszSQL
            Call WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        ' The columns are rebuilt on each call because ListView.Clear removes columns as well as
        ' items. The four columns match the four strings each row is given.
        Me.lstUsers.Columns.Add("First Name", 175, HorizontalAlignment.Left)
        Me.lstUsers.Columns.Add("Middle Name", 175, HorizontalAlignment.Left)
        Me.lstUsers.Columns.Add("Last Name", 175, HorizontalAlignment.Left)
        Me.lstUsers.Columns.Add("Logon", 175, HorizontalAlignment.Left)
        ' The index restarts at 0 so that the keys stay lined up with the rebuilt rows.
        pintH010Index = 0
        If RDR.HasRows = True Then
            Do While RDR.Read()
                arrUsers(0) = Trim(RDR.Item(0).ToString)
                arrUsers(1) = Trim(RDR.Item(1).ToString)
                arrUsers(2) = Trim(RDR.Item(2).ToString)
                arrUsers(3) = Trim(RDR.Item(3).ToString)
                ' The array elements become the item text and subitems in order, so the first name
                ' is the item's own text.
                lviItem = New ListViewItem(arrUsers)
                Me.lstUsers.Items.Add(lviItem)
                ReDim Preserve arrUserIDs(pintH010Index)
                ' The key goes into the same position as the row just added. For example, the
                ' fifth active user read becomes row 4 and its key goes into arrUserIDs(4).
                arrUserIDs(pintH010Index) = CLng(RDR.Item(4).ToString)
                pintH010Index = pintH010Index + 1
                If Err.Number <> 0 Then
                    pszErrorText = "H010-63 " & Err.Number & " " & Err.Description
                    Call WriteDiagnostics()
                    Me.txtMessage.Text = pszErrorText
                    pszErrorText = "H010-63 " & pszSQL
                    Call WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            ' With no active users the list shows only its headers, and the message box says so.
            pszErrorText = "H010-66 no users found "
            Call WriteDiagnostics()
            Me.txtMessage.Text = pszErrorText
            pszErrorText = "H010-66 " & pszSQL
            Call WriteDiagnostics()
        End If
        RDR.Close()
        cn.Close()
        If Err.Number <> 0 Then
            pszErrorText = "H010-69 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' The form is hidden rather than closed, so the EndTheApp call in Closing is not reached. When
    ''' the form is shown again, its Activated handler resets it.
    ''' </summary>
    Private Sub picMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles picMenu.Click
		Me.Hide()
        frmIMSH000.Show()
    End Sub

    ''' <summary>
    ''' Rewrites the selected user's names and logon, and the role only if one was picked since the
    ''' last write.
    ''' </summary>
    Private Sub picUpdate_Click(eventSender As Object, eventArgs As EventArgs) Handles picUpdate.Click

		Dim cmd As OleDbCommand
		Dim RDR As OleDbDataReader
		On Error Resume Next
		If pintH010UserID = 0 Then
			pszErrorText = "H010-71 Please select a user"
			Me.txtMessage.Text = pszErrorText
			Exit Sub
		End If
		If Len(Trim(Me.txtFirstName.Text)) = 0 Then
			Me.txtMessage.Text = "H010-72 First name cannot be blank"
			GoTo EventExitSub
		End If
		If Len(Trim(Me.txtMiddleName.Text)) = 0 Then
			Me.txtMessage.Text = "H010-75 Middle name cannot be blank"
			GoTo EventExitSub
		End If
		If Len(Trim(Me.txtLastName.Text)) = 0 Then
			Me.txtMessage.Text = "H010-78 Last name cannot be blank"
			GoTo EventExitSub
		End If
		If Len(Trim(Me.txtLogon.Text)) = 0 Then
			Me.txtMessage.Text = "H010-81 Logon cannot be blank"
			GoTo EventExitSub
		End If

		'48579 first name 
		pszCleanString = Trim(Me.txtFirstName.Text)
		Call CleanTheString()
		Me.txtFirstName.Text = pszCleanString
		'48579 last name 
		pszCleanString = Trim(Me.txtLastName.Text)
		Call CleanTheString()
		Me.txtLastName.Text = pszCleanString
		'48579 logon
		pszCleanString = Trim(Me.txtLogon.Text)
		Call CleanTheString()
		Me.txtLogon.Text = pszCleanString
		'48579 middle name
		pszCleanString = Trim(Me.txtMiddleName.Text)
		Call CleanTheString()
		Me.txtMiddleName.Text = pszCleanString

		Call OpenLocalDatabaseConnection()
		If pszDatabaseStatus = "none" Then
			Exit Sub
		End If

		'check for existing combination of first, middle and last name
		pszSQL = "SELECT ky_user_id FROM tblUsers WHERE ch_first_name = ? AND ch_last_name = "
		pszSQL = pszSQL & "? AND ch_middle_name = ? "
		' The user's own key is excluded, so saving unchanged names is not flagged as clashing
		' with itself.
		pszSQL = pszSQL & "AND dt_end > #" & DateLiteral(Now) & "# AND ky_user_id <> " & pintH010UserID
		cmd = New OleDbCommand(pszSQL, cn)
		cmd.Parameters.AddWithValue("@first", Trim(Me.txtFirstName.Text))
		cmd.Parameters.AddWithValue("@last", Trim(Me.txtLastName.Text))
		cmd.Parameters.AddWithValue("@middle", Trim(Me.txtMiddleName.Text))
		RDR = cmd.ExecuteReader
		If Err.Number <> 0 Then
			pszErrorText = "H010-84 " & Err.Number & " " & Err.Description
			Call WriteDiagnostics()
			Me.txtMessage.Text = pszErrorText
			pszErrorText = "H010-84 " & pszSQL
			Call WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If
		If RDR.HasRows = True Then
			RDR.Read()
			If Len(Trim(RDR.Item(0).ToString)) > 0 Then
				pszErrorText = "H010-87 This combination of names already exists "
				Call WriteDiagnostics()
				Me.txtMessage.Text = pszErrorText
				RDR.Close()
				cn.Close()
				Exit Sub
			End If
		End If
		RDR.Close()

		'check for existing user logon
		pszSQL = "SELECT ky_user_id FROM tblUsers WHERE dt_end > #" & DateLiteral(Now) & "# "
		pszSQL = pszSQL & "AND ch_user_logon = ? "
		' Excluding the user's own key also lets the user keep the same logon.
		pszSQL = pszSQL & "AND ky_user_id <> " & pintH010UserID
		cmd = New OleDbCommand(pszSQL, cn)
		cmd.Parameters.AddWithValue("@logon", Trim(Me.txtLogon.Text))
		RDR = cmd.ExecuteReader
		If Err.Number <> 0 Then
			pszErrorText = "H010-90 " & Err.Number & " " & Err.Description
			Call WriteDiagnostics()
			Me.txtMessage.Text = pszErrorText
			pszErrorText = "H010-90 " & pszSQL
			Call WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If
		If RDR.HasRows = True Then
			RDR.Read()
			If Len(Trim(RDR.Item(0).ToString)) > 0 Then
				pszErrorText = "H010-93 This user logon is already in use "
				Call WriteDiagnostics()
				Me.txtMessage.Text = pszErrorText
				RDR.Close()
				cn.Close()
				Exit Sub
			End If
		End If
		RDR.Close()

		'update the database
		pszSQL = "UPDATE tblUsers SET ch_first_name = ?,"
		pszSQL = pszSQL & "ch_middle_name = ?,"
		pszSQL = pszSQL & "ch_last_name = ?,"
		pszSQL = pszSQL & "ch_user_logon = ? "
		' cc_user_role is added only when a role was picked. Its ? comes last, so its parameter
		' must be added last, and the same test guards both. With no role there are four ? marks
		' and four parameters; with a role there are five of each.
		If Len(Trim(pszH010UserRole)) > 0 Then
			pszSQL = pszSQL & ",cc_user_role = ? "
		End If
		pszSQL = pszSQL & "WHERE ky_user_id = " & pintH010UserID
		cmd = New OleDbCommand(pszSQL, cn)
		cmd.Parameters.AddWithValue("@first", Trim(Me.txtFirstName.Text))
		cmd.Parameters.AddWithValue("@middle", Trim(Me.txtMiddleName.Text))
		cmd.Parameters.AddWithValue("@last", Trim(Me.txtLastName.Text))
		cmd.Parameters.AddWithValue("@logon", Trim(Me.txtLogon.Text))
		If Len(Trim(pszH010UserRole)) > 0 Then
			cmd.Parameters.AddWithValue("@role", Trim(pszH010UserRole))
		End If
		cmd.ExecuteNonQuery()
		If Err.Number <> 0 Then
			pszErrorText = "H010-94 " & Err.Number & " " & Err.Description
			Call WriteDiagnostics()
			Me.txtMessage.Text = pszErrorText
			pszErrorText = "H010-94 " & pszSQL
			Call WriteDiagnostics()
		Else
			pszErrorText = "H010-95 User " & pintH010UserID & " updated"
			Me.txtMessage.Text = pszErrorText
			Call WriteDiagnostics()
			' A success clears the selection. On failure the key remains, but the boxes are still
			' cleared and the buttons turned off below.
			pintH010UserID = 0
			pszH010UserRole = ""
		End If
		cn.Close()
		Call FillTheUsers()
		Me.txtAdd.Enabled = False
		Me.txtDisable.Enabled = False
		Me.txtUpdate.Enabled = False
		Me.picAdd.Enabled = False
		Me.picDisable.Enabled = False
		Me.picUpdate.Enabled = False
		Me.txtFirstName.Text = ""
		Me.txtMiddleName.Text = ""
		Me.txtLastName.Text = ""
		Me.txtLogon.Text = ""
EventExitSub:
		Exit Sub
	End Sub

    ''' <summary>
    ''' A right-click on the form's background opens frmIMSH025 with this form's name and caption in
    ''' txtFrom. Any other button does nothing.
    ''' </summary>
    Private Sub frmIMSH010_MouseClick(sender As Object, e As MouseEventArgs) _
      Handles Me.MouseClick

        On Error Resume Next
        ' This is read as (e.Button = MouseButtons.Right) = True, so it is true only for the right
        ' button.
        If e.Button = MouseButtons.Right = True Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H010-96 " & Err.Number & " " & Err.Description
                Call WriteDiagnostics()
                Exit Sub
            End If
        Else
            Exit Sub
        End If

    End Sub
End Class
