' Maintains nutrient groups and the nutrients inside each group, stored as rows in tblCommonCodes
' (types 'NG' and 'NU') and tblNutrients, for the default language. Each time the form is
' activated, it loads the groups list. Picking a group loads that group's nutrients. Picking a
' nutrient fills the edit fields. The add, update and delete handlers check the input and look for
' duplicates or rows still in use, then write and reload the affected list. Shared state passes
' between handlers: the selected group code, the selected nutrient ID, and four arrays that line
' up by index with the list box items. Every database step opens the shared connection `cn`,
' builds `pszSQL`, reports failures through `pszErrorText` and `WriteDiagnostics`, and closes `cn`
' before it returns.
Option Strict Off
Option Explicit On
Public Class frmIMSH005
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Reused scratch counter: the next array slot while a list is filling, and the affected-row
	''' count after `ExecuteNonQuery`; its value is not read afterwards.
	''' </summary>
	Dim pintH005Index As Integer
	''' <summary>
	''' ID of the selected nutrient. `FillTheNutrientsList` resets it to 0, and the nutrient update
	''' and delete handlers treat 0 as "nothing selected".
	''' </summary>
	Dim pintH005NutrientID As Long
	''' <summary>
	''' Two-character code of the selected group. `FillTheGroupsList` resets it to an empty string,
	''' and the group-dependent handlers refuse to run while it is blank.
	''' </summary>
	Dim pszH005NutrientGroup As String
	
	''' <summary>
	''' Code, ID and glycemic index per row of `lstGroupItems`, stored at the same index as the list
	''' item. Each refill overwrites slots from 0 up, so slots past the new row count may still hold
	''' earlier values, but only listed indexes are read.
	''' </summary>
	Dim arrNutrientCodes() As String
	''' <summary>
	''' Group code per row of `lstGroups`, index-aligned with the list, so list item 2 maps to
	''' `arrNutrientGroupCodes(2)`.
	''' </summary>
	Dim arrNutrientGroupCodes() As String
	Dim arrNutrientIDs() As Long
	Dim arrGlycemicIndexes() As Integer
	
	''' <summary>
	''' Places the form at the top-left corner and copies its size and icon from `frmIMSH000`, so
	''' this form covers the same area as that one.
	''' </summary>
	Private Sub frmIMSH005_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Top = 0
		Me.Left = 0
		Me.Width = frmIMSH000.Width
		Me.Height = frmIMSH000.Height
		Me.Icon = frmIMSH000.Icon
		
	End Sub
	
	''' <summary>
	''' Runs on every activation, including each return from the menu form. As a result, the
	''' colours, the cleared fields and both lists are reset and reloaded each time, and any unsaved
	''' edits are discarded.
	''' </summary>
	Private Sub frmIMSH005_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        On Error Resume Next
        pszErrorText = "H005-001 activated at = " & Now()
		WriteDiagnostics()
		txtMessage.Text = ""
		Me.BackColor = frmIMSH000.BackColor
		
		' Labels take the shared label colour, editable controls the shared enabled colour, and
		' the message box the disabled colour; all three colour triples come from shared
		' variables.
		lblGlycemicIndex.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblGroupCode.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblGroupDescription.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblGroups.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblNutrientCode.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblNutrientDescription.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblNutrients.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lstGroupItems.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		lstGroups.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtAddGroup.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtAddNutrient.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtDeleteGroup.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtDeleteNutrient.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtGlycemicIndex.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtGroupCode.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtGroupDescription.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtNutrientCode.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtNutrientDescription.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtUpdateGroup.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtUpdateNutrient.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		
		txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
		txtMessage.Text = ""
		' Starts at "0" so an add can pass the numeric, non-negative glycemic index check without
		' the user typing anything.
		txtGlycemicIndex.Text = "0"
		txtGroupDescription.Text = ""
		txtNutrientDescription.Text = ""
		txtNutrientCode.Text = ""
		txtGroupCode.Text = ""
		
		' Clearing and refilling the groups list also empties the nutrients list and clears the
		' selected group, so the user must pick a group again.
		FillTheGroupsList()
		
	End Sub
	
	''' <summary>
	''' Reads every 'NG' code row for the default language, sorted by code value. It adds each
	''' description to `lstGroups` and stores the matching code at the same index in
	''' `arrNutrientGroupCodes`. It returns early when no database connection is available.
	''' </summary>
	Private Sub FillTheGroupsList()
		Dim cmd As System.Data.OleDb.OleDbCommand
		Dim rs As System.Data.OleDb.OleDbDataReader
		pszH005NutrientGroup = ""
		lstGroupItems.Items.Clear()
		lstGroups.Items.Clear()
		OpenLocalDatabaseConnection()
		If pszDatabaseStatus = "none" Then
			Exit Sub
		End If
		pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
		pszSQL = pszSQL & "WHERE cc_common_type = 'NG' "
		pszSQL = pszSQL & "AND cc_language = ? "
		' The row whose value is 'AA' is left out of the list, so this form can neither select nor
		' edit it.
		pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
		pszSQL = pszSQL & "ORDER BY cc_common_value"
		cmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
		' OLE DB parameters are positional, so each `AddWithValue` call must match the order of
		' the '?' marks. A Nothing language is sent as an empty string instead.
		cmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        rs = cmd.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H005-003 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-003 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        If rs.HasRows Then
            pintH005Index = 0
            Do While rs.Read
                lstGroups.Items.Add(Trim(rs.Item(0).ToString))
                ' Grows the array by one slot per row: after three rows it has bounds 0 to 2,
                ' matching list indexes 0 to 2.
                ReDim Preserve arrNutrientGroupCodes(pintH005Index)
                arrNutrientGroupCodes(pintH005Index) = Trim(rs.Item(1).ToString)
                pintH005Index = pintH005Index + 1
                If Err.Number <> 0 Then
                    pszErrorText = "H005-006 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H005-006 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            ' An empty result is not a failure. The message is shown and `Err` is cleared so the
            ' closing check below reports nothing for this case.
            pszErrorText = "H005-009 No NG common codes found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-009 " & pszSQL
            WriteDiagnostics()
            Err.Clear()
        End If
        rs.Close()
        cn.Close()
        If Err.Number <> 0 Then
            pszErrorText = "H005-012 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
	End Sub
	
	''' <summary>
	''' Records the chosen group's code, shows its code and description for editing, then loads its
	''' nutrients.
	''' </summary>
	Private Sub lstGroups_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstGroups.SelectedIndexChanged
        On Error Resume Next

        ' Clearing the list raises this event with index -1, and there is no array slot to read
        ' for that index.
        If lstGroups.SelectedIndex < 0 Then
            Exit Sub
        End If
        txtMessage.Text = ""
		' Relies on list index and array index staying aligned; both were filled in the same loop
		' of `FillTheGroupsList`.
		pszH005NutrientGroup = arrNutrientGroupCodes(lstGroups.SelectedIndex)
		txtGroupCode.Text = pszH005NutrientGroup
		txtGroupDescription.Text = Trim(lstGroups.Text)
		FillTheNutrientsList()
		If Err.Number <> 0 Then
			pszErrorText = "H005-015 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
		End If
	End Sub
	
	''' <summary>
	''' Loads the nutrients of the selected group for the default language into `lstGroupItems` and
	''' the three parallel arrays, sorted by description. It also resets the selected nutrient ID to
	''' 0, so update and delete stay disabled until a nutrient is picked again.
	''' </summary>
	Private Sub FillTheNutrientsList()
        On Error Resume Next
        Dim cmd As System.Data.OleDb.OleDbCommand
		Dim rs As System.Data.OleDb.OleDbDataReader

        Dim pszSavedMessage As String
        pintH005NutrientID = 0
		' Clearing a list that has a selection fires `lstGroupItems_SelectedIndexChanged`, which
		' writes its "select a group first" text into the message box. The earlier message, such
		' as "add successful", is saved and put back afterwards.
		pszSavedMessage = txtMessage.Text
		lstGroupItems.Items.Clear()
		txtMessage.Text = pszSavedMessage
		OpenLocalDatabaseConnection()
		If pszDatabaseStatus = "none" Then
			Exit Sub
		End If
		
		' Joins each nutrient row to its 'NU' description row by matching `cc_common_value` to
		' `cc_nutrition_ingredient`. A nutrient with no 'NU' row in this language is therefore not
		' listed.
		pszSQL = "SELECT ch_common_desc,ky_nutrient_id,cc_common_value,int_glycemic_index "
		pszSQL = pszSQL & "FROM tblNutrients,tblCommonCodes "
		pszSQL = pszSQL & "WHERE cc_nutrition_group = ? "
		pszSQL = pszSQL & "AND cc_language = ? "
		pszSQL = pszSQL & "AND cc_common_type = 'NU' "
		pszSQL = pszSQL & "AND cc_common_value = cc_nutrition_ingredient "
		pszSQL = pszSQL & "ORDER BY ch_common_desc"
		
		cmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
		cmd.Parameters.AddWithValue("?", If(pszH005NutrientGroup, ""))
		cmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
		rs = cmd.ExecuteReader
		If Err.Number <> 0 Then
            pszErrorText = "H005-018 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-018 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
		lstGroupItems.Items.Clear()
		pintH005Index = 0
		If rs.HasRows Then
			Do While rs.Read
				lstGroupItems.Items.Add(rs.Item(0).ToString)
				ReDim Preserve arrNutrientIDs(pintH005Index)
				' ID and glycemic index pass through text before conversion. A non-numeric or
				' empty value raises an error, which is logged and stops the loop, so the list
				' stops at the rows added so far.
				arrNutrientIDs(pintH005Index) = CLng(rs.Item(1).ToString)
				ReDim Preserve arrNutrientCodes(pintH005Index)
				arrNutrientCodes(pintH005Index) = rs.Item(2).ToString
				ReDim Preserve arrGlycemicIndexes(pintH005Index)
				arrGlycemicIndexes(pintH005Index) = CInt(rs.Item(3).ToString)
				pintH005Index = pintH005Index + 1
				If Err.Number <> 0 Then
					pszErrorText = "H005-021 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H005-021 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            pszErrorText = "H005-024 no nutrients for this group " & pszH005NutrientGroup
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-024 " & pszSQL
            WriteDiagnostics()
        End If
        rs.Close()
        cn.Close()
        If Err.Number <> 0 Then
            pszErrorText = "H005-027 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
	End Sub
	
	''' <summary>
	''' Copies the selected nutrient's ID, code, description and glycemic index from the parallel
	''' arrays into the edit fields and clears the message.
	''' </summary>
	Private Sub lstGroupItems_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstGroupItems.SelectedIndexChanged
		On Error Resume Next
		' Also reached when the list is cleared during a refill, not only when the user clicks
		' with nothing loaded.
		If lstGroupItems.SelectedIndex < 0 Then
			pszErrorText = "H005-030 Select a group first then select a nutrient "
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			Exit Sub
		End If
		pintH005NutrientID = arrNutrientIDs(lstGroupItems.SelectedIndex)
		txtNutrientDescription.Text = Trim(lstGroupItems.Text)
		txtNutrientCode.Text = arrNutrientCodes(lstGroupItems.SelectedIndex)
		' With Option Strict Off, the integer is converted to text implicitly.
		txtGlycemicIndex.Text = arrGlycemicIndexes(lstGroupItems.SelectedIndex)
		txtMessage.Text = ""
		
		If Err.Number <> 0 Then
			pszErrorText = "H005-033 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-033 selected index = " & lstGroupItems.SelectedIndex & " " & Trim(lstGroupItems.Text)
            WriteDiagnostics()
        End If
	End Sub
	
	''' <summary>
	''' Adds a new group. After cleaning, the description must be non-empty and the code exactly two
	''' characters. No 'NG' row in the current language may already use either the code or the
	''' description. The new 'NG' row is then inserted and the groups list is reloaded.
	''' </summary>
	Private Sub txtAddGroup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAddGroup.Click
        On Error Resume Next
        Dim cmd As System.Data.OleDb.OleDbCommand
		Dim rs As System.Data.OleDb.OleDbDataReader
		txtMessage.Text = ""
		' `CleanTheString` works on the shared `pszCleanString`, so each value is loaded into it,
		' cleaned, and read back into the text box before it is validated.
		pszCleanString = Trim(txtGroupDescription.Text)
		CleanTheString()
		txtGroupDescription.Text = pszCleanString
		If Len(Trim(txtGroupDescription.Text)) < 1 Then
			pszErrorText = "H005-036 description must be at least 1 character "
			txtMessage.Text = pszErrorText
            WriteDiagnostics()
			Exit Sub
		End If
		pszCleanString = Trim(txtGroupCode.Text)
		CleanTheString()
		txtGroupCode.Text = pszCleanString
		' The length is measured after cleaning and trimming, so "A" and "ABC" are refused and
		' "AB" is accepted.
		If Len(Trim(txtGroupCode.Text)) <> 2 Then
			pszErrorText = "H005-039 code must be 2 characters "
			txtMessage.Text = pszErrorText
            WriteDiagnostics()
			Exit Sub
		End If
		OpenLocalDatabaseConnection()
		If pszDatabaseStatus = "none" Then
			Exit Sub
		End If
		' First duplicate check: the same code already exists for this language.
		pszSQL = "SELECT ch_common_desc "
		pszSQL = pszSQL & "FROM tblCommonCodes "
		pszSQL = pszSQL & "WHERE cc_language = ? "
		pszSQL = pszSQL & "AND cc_common_value = ? "
		pszSQL = pszSQL & "And cc_common_type = 'NG'"
		cmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
		cmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
		cmd.Parameters.AddWithValue("?", txtGroupCode.Text)
		rs = cmd.ExecuteReader
		If Err.Number <> 0 Then
			pszErrorText = "H005-042 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-042 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
		If rs.HasRows Then
			pszErrorText = "H005-045 this language and value exists"
			txtMessage.Text = pszErrorText
            WriteDiagnostics()
            pszErrorText = "H005-045 " & pszSQL
            WriteDiagnostics()
            rs.Close()
            cn.Close()
            Exit Sub
        End If

        rs.Close()
        ' Second duplicate check: the same description already exists under any 'NG' code for this
        ' language.
        pszSQL = "SELECT cc_common_value "
        pszSQL = pszSQL & "FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_language = ? "
        pszSQL = pszSQL & "AND ch_common_desc = ? "
        pszSQL = pszSQL & "AND cc_common_type = 'NG'"
        cmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        cmd.Parameters.AddWithValue("?", txtGroupDescription.Text)
        rs = cmd.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H005-048 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-048 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If rs.HasRows Then
            pszErrorText = "H005-051 this description already exists for this type and language"
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            pszErrorText = "H005-051 " & pszSQL
            WriteDiagnostics()
            rs.Close()
            cn.Close()
            Exit Sub
        End If
        rs.Close()
        ' Runs only when both checks found no rows. On success, the message reports the add before
        ' the list is reloaded.
        pszSQL = "INSERT INTO tblCommonCodes(cc_language,cc_common_type,cc_common_value,"
		pszSQL = pszSQL & "ch_common_desc) VALUES (?,'NG',"
        pszSQL = pszSQL & "?,?)"
		cmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
		cmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
		cmd.Parameters.AddWithValue("?", Trim(txtGroupCode.Text))
		cmd.Parameters.AddWithValue("?", Trim(txtGroupDescription.Text))
		pintH005Index = cmd.ExecuteNonQuery
		If Err.Number <> 0 Then
			pszErrorText = "H005-054 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-054 " & pszSQL
            WriteDiagnostics()
        Else
            txtMessage.Text = "H005-057 add successful"
        End If
        cn.Close()
        ' Reloading clears the group selection, so the new group must be picked before nutrients
        ' can be added to it.
        FillTheGroupsList()
    End Sub
	
	''' <summary>
	''' Adds a nutrient to the selected group in two inserts. First it adds an 'NU' description row
	''' keyed by the code, then a tblNutrients row linking the group, the code and the glycemic
	''' index. `FillTheNutrientsList` needs both rows to show the nutrient.
	''' </summary>
	Private Sub txtAddNutrient_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAddNutrient.Click
        On Error Resume Next
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim rs As System.Data.OleDb.OleDbDataReader
        txtMessage.Text = ""
        ' The group comes from the list selection, not from the group code text box.
        If Len(Trim(pszH005NutrientGroup)) = 0 Then
            pszErrorText = "H005-093 Please select a group"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        pszCleanString = Trim(txtNutrientDescription.Text)
        CleanTheString()
        txtNutrientDescription.Text = pszCleanString
        If Len(Trim(txtNutrientDescription.Text)) < 1 Then
            pszErrorText = "H005-060 description must be at least 1 character "
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        pszCleanString = Trim(txtNutrientCode.Text)
        CleanTheString()
        txtNutrientCode.Text = pszCleanString
        If Len(Trim(txtNutrientCode.Text)) <> 2 Then
            pszErrorText = "H005-063 code must be 2 characters "
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        ' The value must be numeric and not negative. "abc" is refused, "-3" is refused, and
        ' "12.6" is accepted and stored as 13 by `CInt` rounding.
        If IsNumeric(txtGlycemicIndex.Text) = True Then
            If CInt(txtGlycemicIndex.Text) < 0 Then
                pszErrorText = "H005-066 Glycemic index must be numeric and greater than or equal to 0"
                txtMessage.Text = pszErrorText
                Exit Sub
            End If
        Else
            pszErrorText = "H005-069 Glycemic index must be numeric and greater than or equal to 0"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        ' Both duplicate checks span every 'NU' row in the language, not just this group, so a
        ' nutrient code can exist only once per language.
        pszSQL = "SELECT ch_common_desc "
        pszSQL = pszSQL & "FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_value = ? "
        pszSQL = pszSQL & "AND cc_common_type = 'NU'"
        cmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        cmd.Parameters.AddWithValue("?", txtNutrientCode.Text)
        rs = cmd.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H005-072 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-072 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If rs.HasRows Then
            pszErrorText = "H005-075 this language and value exists"
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            pszErrorText = "H005-075 " & pszSQL
            WriteDiagnostics()
            rs.Close()
            cn.Close()
            Exit Sub
        End If
        rs.Close()
        pszSQL = "SELECT cc_common_value "
        pszSQL = pszSQL & "FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_language = ? "
        pszSQL = pszSQL & "AND ch_common_desc = ? "
        pszSQL = pszSQL & "AND cc_common_type = 'NU'"
        cmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        cmd.Parameters.AddWithValue("?", txtNutrientDescription.Text)
        rs = cmd.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H005-078 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-078 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If rs.HasRows Then
            pszErrorText = "H005-081 this description already exists for this type and language"
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            pszErrorText = "H005-081 " & pszSQL
            WriteDiagnostics()
            rs.Close()
            cn.Close()
            Exit Sub
        End If
        rs.Close()
        pszSQL = "INSERT INTO tblCommonCodes(cc_language,cc_common_type,cc_common_value,"
        pszSQL = pszSQL & "ch_common_desc) VALUES (?,'NU',"
        pszSQL = pszSQL & "?,?)"
        cmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        cmd.Parameters.AddWithValue("?", Trim(txtNutrientCode.Text))
        cmd.Parameters.AddWithValue("?", Trim(txtNutrientDescription.Text))
        pintH005Index = cmd.ExecuteNonQuery
        If Err.Number <> 0 Then
            pszErrorText = "H005-084 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-084 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        ' Runs only after the description insert succeeded, because the error branch above exits
        ' first.
        pszSQL = "INSERT INTO tblNutrients(cc_nutrition_group,cc_nutrition_ingredient,int_glycemic_index) "
        pszSQL = pszSQL & "VALUES (?,"
        pszSQL = pszSQL & "?,?)"
        cmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("?", If(pszH005NutrientGroup, ""))
        cmd.Parameters.AddWithValue("?", Trim(txtNutrientCode.Text))
        cmd.Parameters.AddWithValue("?", CInt(txtGlycemicIndex.Text))
        pintH005Index = cmd.ExecuteNonQuery
        If Err.Number <> 0 Then
            pszErrorText = "H005-087 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-087 " & pszSQL
            WriteDiagnostics()
        Else
            txtMessage.Text = "H005-090 add successful"
        End If
        cn.Close()
        FillTheNutrientsList()
    End Sub
	
	''' <summary>
	''' Deletes the selected group's 'NG' row for the current language. It refuses while
	''' tblNutrients still has any row in this group.
	''' </summary>
	Private Sub txtDeleteGroup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDeleteGroup.Click
        On Error Resume Next
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim rs As System.Data.OleDb.OleDbDataReader
        txtMessage.Text = ""
        If Len(Trim(pszH005NutrientGroup)) = 0 Then
            pszErrorText = "H005-093 Please select a group"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        ' This check has no language filter, so nutrients of the group in any language block the
        ' delete.
        pszSQL = "SELECT ky_nutrient_id "
        pszSQL = pszSQL & "FROM tblNutrients "
        pszSQL = pszSQL & "WHERE cc_nutrition_group = ? "
        cmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("?", pszH005NutrientGroup)
        rs = cmd.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H005-096 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-096 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If rs.HasRows Then
            pszErrorText = "H005-099 this group still has nutrients"
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            pszErrorText = "H005-099 " & pszSQL
            WriteDiagnostics()
            rs.Close()
            cn.Close()
            Exit Sub
        End If
        rs.Close()
        ' Only the current language's description row is removed. Rows with the same code in other
        ' languages stay in place.
        pszSQL = "DELETE FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_type = 'NG' "
        pszSQL = pszSQL & "AND cc_common_value = ?"
        cmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        cmd.Parameters.AddWithValue("?", pszH005NutrientGroup)
        pintH005Index = cmd.ExecuteNonQuery
        If Err.Number <> 0 Then
            pszErrorText = "H005-102 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-102 " & pszSQL
            WriteDiagnostics()
        Else
            txtMessage.Text = "H005-105 delete successful"
        End If
        cn.Close()
        FillTheGroupsList()
    End Sub
	
	''' <summary>
	''' Deletes the selected nutrient. It refuses when the nutrient is on any user's
	''' shopping lists. Otherwise it removes the NU description row first, then the tblNutrients
	''' row.
	''' </summary>
	Private Sub txtDeleteNutrient_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDeleteNutrient.Click
        On Error Resume Next
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim rs As System.Data.OleDb.OleDbDataReader
        txtMessage.Text = ""
        ' A value of 0 means no nutrient is selected since the last list load.
        If pintH005NutrientID = 0 Then
            pszErrorText = "H005-108 please select a nutrient"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        pszSQL = "SELECT ky_shopping_list_nutrient_id "
        pszSQL = pszSQL & "FROM tblShoppingListNutrients,tblShoppingLists "
        ' The ID is a numeric variable, so it is concatenated into the SQL rather than passed
        ' as a parameter.
        pszSQL = pszSQL & "WHERE ky_nutrient_id = " & pintH005NutrientID & " "
        ' The check covers the shopping lists of every user.
        pszSQL = pszSQL & "AND tblShoppingListNutrients.ky_shopping_list_id = "
        pszSQL = pszSQL & "tblShoppingLists.ky_shopping_list_id "
        cmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
        rs = cmd.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H005-111 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-111 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If rs.HasRows Then
            pszErrorText = "H005-114 this nutrient is in use on shopping lists"
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            pszErrorText = "H005-114 " & pszSQL
            WriteDiagnostics()
            rs.Close()
            cn.Close()
            Exit Sub
        End If
        rs.Close()
        ' The description row is removed first. If this delete fails, the routine exits before
        ' touching tblNutrients.
        pszSQL = "DELETE FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_type = 'NU' "
        pszSQL = pszSQL & "AND cc_common_value = ?"
        cmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        ' The description row is found by the selected nutrient's code. The nutrient row
        ' further down is found by its ID.
        cmd.Parameters.AddWithValue("?", arrNutrientCodes(lstGroupItems.SelectedIndex))
        pintH005Index = cmd.ExecuteNonQuery
        If Err.Number <> 0 Then
            pszErrorText = "H005-117 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-117 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        pszSQL = "DELETE FROM tblNutrients "
        pszSQL = pszSQL & "WHERE ky_nutrient_id = " & pintH005NutrientID & " "
        cmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
        pintH005Index = cmd.ExecuteNonQuery
        If Err.Number <> 0 Then
            pszErrorText = "H005-120 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-120 " & pszSQL
            WriteDiagnostics()
        Else
            txtMessage.Text = "H005-123 delete successful"
        End If
        cn.Close()
        FillTheNutrientsList()
    End Sub
	
	''' <summary>
	''' Routes the text control's click to the picture's handler so both controls return to the menu
	''' the same way.
	''' </summary>
	Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
		picMenu_Click(picMenu, New System.EventArgs())
	End Sub
	
	''' <summary>
	''' Renames the selected group. The code and description are checked like an add, then the 'NG'
	''' description is replaced for the current language and the list is reloaded.
	''' </summary>
	Private Sub txtUpdateGroup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUpdateGroup.Click
        On Error Resume Next
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim rs As System.Data.OleDb.OleDbDataReader
        txtMessage.Text = ""
        ' A group must be selected, and the row to update is chosen by that selection.
        If Len(Trim(pszH005NutrientGroup)) = 0 Then
            pszErrorText = "H005-126 Please select a group"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        pszCleanString = Trim(txtGroupDescription.Text)
        CleanTheString()
        txtGroupDescription.Text = pszCleanString
        If Len(Trim(txtGroupDescription.Text)) < 1 Then
            pszErrorText = "H005-129 description must be at least 1 character "
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            Exit Sub
        End If
        pszCleanString = Trim(txtGroupCode.Text)
        CleanTheString()
        txtGroupCode.Text = pszCleanString
        ' The typed code is only validated here; the row changed below is chosen by the selected
        ' group's code.
        If Len(Trim(txtGroupCode.Text)) <> 2 Then
            pszErrorText = "H005-132 code must be 2 characters "
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            Exit Sub
        End If
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        ' This check does not exclude the selected group's own row. Any 'NG' row with this
        ' description, including the group's current one, stops the update with H005-138.
        pszSQL = "SELECT cc_common_value "
        pszSQL = pszSQL & "FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_language = ? "
        pszSQL = pszSQL & "AND ch_common_desc = ? "
        pszSQL = pszSQL & "AND cc_common_type = 'NG'"
        cmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        cmd.Parameters.AddWithValue("?", txtGroupDescription.Text)
        rs = cmd.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H005-135 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-135 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If rs.HasRows Then
            pszErrorText = "H005-138 this description already exists for this type and language"
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            pszErrorText = "H005-138 " & pszSQL
            WriteDiagnostics()
            rs.Close()
            cn.Close()
            Exit Sub
        End If
        rs.Close()
        ' The parameters are added in the order the '?' marks appear: new description first, then
        ' language, then code.
        pszSQL = "UPDATE tblCommonCodes SET ch_common_desc = "
        pszSQL = pszSQL & "? "
        pszSQL = pszSQL & "WHERE cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_type = 'NG' "
        pszSQL = pszSQL & "AND cc_common_value = ?"
        cmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("?", Trim(txtGroupDescription.Text))
        cmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        cmd.Parameters.AddWithValue("?", pszH005NutrientGroup)
        pintH005Index = cmd.ExecuteNonQuery
        If Err.Number <> 0 Then
            pszErrorText = "H005-141 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-141 " & pszSQL
            WriteDiagnostics()
        Else
            txtMessage.Text = "H005-144 update successful"
        End If
        cn.Close()
        FillTheGroupsList()
    End Sub

    ''' <summary>
    ''' Updates the selected nutrient in two statements. It first replaces the 'NU' description for
    ''' the current language, then sets the glycemic index on the tblNutrients row, applying the
    ''' same validation as an add.
    ''' </summary>
    Private Sub txtUpdateNutrient_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUpdateNutrient.Click
        On Error Resume Next

        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim rs As System.Data.OleDb.OleDbDataReader
        txtMessage.Text = ""
        If pintH005NutrientID = 0 Then
            pszErrorText = "H005-147 please select a nutrient"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        pszCleanString = Trim(txtNutrientDescription.Text)
        CleanTheString()
        txtNutrientDescription.Text = pszCleanString
        If Len(Trim(txtNutrientDescription.Text)) < 1 Then
            pszErrorText = "H005-150 description must be at least 1 character "
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            Exit Sub
        End If
        pszCleanString = Trim(txtNutrientCode.Text)
        CleanTheString()
        txtNutrientCode.Text = pszCleanString
        If Len(Trim(txtNutrientCode.Text)) <> 2 Then
            pszErrorText = "H005-153 code must be 2 characters "
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            Exit Sub
        End If
        If IsNumeric(txtGlycemicIndex.Text) = True Then
            If CInt(txtGlycemicIndex.Text) < 0 Then
                pszErrorText = "H005-156 Glycemic index must be numeric and greater than or equal to 0"
                txtMessage.Text = pszErrorText
                Exit Sub
            End If
        Else
            pszErrorText = "H005-159 Glycemic index must be numeric and greater than or equal to 0"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        ' Excluding the typed code lets a nutrient keep its own description. For example, saving
        ' code "AB" with its current description finds no other row and is accepted, while a
        ' description used by code "CD" is refused.
        pszSQL = "SELECT cc_common_value "
        pszSQL = pszSQL & "FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_language = ? "
        pszSQL = pszSQL & "AND ch_common_desc = ? "
        pszSQL = pszSQL & "AND cc_common_type = 'NU' "
        pszSQL = pszSQL & "AND cc_common_value <> ?"
        cmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        cmd.Parameters.AddWithValue("?", txtNutrientDescription.Text)
        cmd.Parameters.AddWithValue("?", Trim(txtNutrientCode.Text))
        rs = cmd.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H005-162 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-162 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        If rs.HasRows Then
            pszErrorText = "H005-165 this description already exists for this type and language"
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            pszErrorText = "H005-165 " & pszSQL
            WriteDiagnostics()
            rs.Close()
            cn.Close()
            Exit Sub
        End If
        rs.Close()
        pszSQL = "UPDATE tblCommonCodes SET ch_common_desc = "
        pszSQL = pszSQL & "? "
        pszSQL = pszSQL & "WHERE cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_type = 'NU' "
        pszSQL = pszSQL & "AND cc_common_value = ?"
        cmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("?", Trim(txtNutrientDescription.Text))
        cmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        ' The description row is chosen by the code stored for the selected list entry, so editing
        ' the code text box does not rename the row's code.
        cmd.Parameters.AddWithValue("?", arrNutrientCodes(lstGroupItems.SelectedIndex))
        pintH005Index = cmd.ExecuteNonQuery
        If Err.Number <> 0 Then
            pszErrorText = "H005-168 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-168 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        ' The glycemic index is updated by the selected ID, and the description by the selected
        ' nutrient's code.
        pszSQL = "UPDATE tblNutrients SET int_glycemic_index = ?"
        pszSQL = pszSQL & " WHERE ky_nutrient_id = " & pintH005NutrientID
        cmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("?", CInt(txtGlycemicIndex.Text))
        pintH005Index = cmd.ExecuteNonQuery
        If Err.Number <> 0 Then
            pszErrorText = "H005-171 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H005-171 " & pszSQL
            WriteDiagnostics()
        Else
            txtMessage.Text = "H005-174 update successful"
        End If
        cn.Close()
        FillTheNutrientsList()
    End Sub
	
	''' <summary>
	''' Hides this form rather than closing it, so the same instance is reused and reloaded by
	''' `Activated` when it is shown again.
	''' </summary>
	Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
		Me.Hide()
		frmIMSH000.Show()
	End Sub
	
	''' <summary>
	''' Closing this form calls `EndTheApp`. The Cancel value read before the call is then written
	''' back unchanged.
	''' </summary>
	Private Sub frmIMSH005_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		Dim Cancel As Boolean = eventArgs.Cancel
		EndTheApp()
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' On a right-click, passes this form's name and caption to `frmIMSH025.txtFrom` and then shows
	''' `frmIMSH025`.
	''' </summary>
	Private Sub frmIMSH005_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        On Error Resume Next
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H005-192 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub
End Class
