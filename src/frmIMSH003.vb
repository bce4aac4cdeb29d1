' Shows one shopping list (description, date shopped and its nutrients) and lets the user save a
' new description and date, copy the list as a new one, or move to the nutrient editor, the prior
' screen or the menu. Each activation reloads everything. It first reads the NG common codes into
' two parallel sorted arrays, then reads the list header for the ID in txtShoppingListID, then
' fills the list view, turning each group code into its description by binary search. Copy and
' Update each open the connection, run their SQL and close it again, using cn, pszSQL and
' pszErrorText, which come from outside this class. Errors never throw: On Error Resume Next is
' paired with Err.Number checks that log through WriteDiagnostics and show the text in txtMessage.
Option Strict Off
Option Explicit On
Public Class frmIMSH003
	''' <summary>
	''' Reused for several jobs: the fill index while loading the arrays, the BinarySearch result
	''' for each nutrient row, and the affected-row count returned by the Copy and Update
	''' statements.
	''' </summary>
	Dim pintH003Index As Integer
	''' <summary>
	''' Set from the list header on activation and written by Copy into the new row, so Copy uses
	''' the location of the list that was last loaded.
	''' </summary>
	Dim pintH003LocationID As Long
	''' <summary>
	''' Parallel to arrNutrientGroupDescs by index and kept in cc_common_value order by the query's
	''' ORDER BY, which Array.BinarySearch in Activated depends on. Each activation rewrites the
	''' entries from index 0.
	''' </summary>
	Dim arrNutrientGroupCodes() As String
	Dim arrNutrientGroupDescs() As String
	''' <summary>
	''' Places the form at the top-left corner and gives it the size and icon of frmIMSH000. With
	''' Resume Next, any failing step is skipped.
	''' </summary>
	Private Sub frmIMSH003_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		On Error Resume Next
		Me.WindowState = Windows.Forms.FormWindowState.Normal
		
		Me.Top = 0
		Me.Left = 0
		Me.Width = frmIMSH000.Width
		Me.Height = frmIMSH000.Height
		Me.Icon = frmIMSH000.Icon
	End Sub
	''' <summary>
	''' Runs every time the form gains focus, including on return from other forms, so the screen
	''' always reflects the database. The caller must fill txtShoppingListID first. If it holds no
	''' number, the CInt error is still set at the next Err check, so the method logs it and stops.
	''' </summary>
	Private Sub frmIMSH003_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		On Error Resume Next
		Dim rsH003 As OleDb.OleDbCommand
		Dim rcdH003(1) As OleDb.OleDbDataReader
		
		Dim pasH003(4) As String
		Dim pudtH003NutrientList As ListViewItem
		
		pszErrorText = "H003-01 activated at = " & Now
		WriteDiagnostics()
		txtMessage.Text = ""
		Me.BackColor = frmIMSH000.BackColor
		
		lblDateShopped.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblDesc.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblNutrients.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		
		lstNutrients.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtCopy.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtNutrients.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtPrior.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtUpdate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		
		txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
		
		txtDateShopped.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtDescription.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		
		' The action buttons stay disabled unless the shopping list row is found further down, so
		' a failed load leaves only Menu and Prior usable.
		txtCopy.Enabled = False
		txtNutrients.Enabled = False
		txtUpdate.Enabled = False
		
		picCopy.Enabled = False
		picNutrients.Enabled = False
		picUpdate.Enabled = False
		
		'load the NG common codes into aggregate arrays for reference by sorting to speed up access
		OpenLocalDatabaseConnection() 'open database
		If pszDatabaseStatus = "none" Then Exit Sub
		pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
		pszSQL = pszSQL & "WHERE cc_common_type = 'NG' "
		pszSQL = pszSQL & "AND cc_language = ? "
		pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
		pszSQL = pszSQL & "ORDER BY cc_common_value"
		' OleDb parameters are positional: each "?" takes the next AddWithValue in order, and the
		' name given is ignored.
		rsH003 = New OleDb.OleDbCommand(pszSQL, cn)
		rsH003.Parameters.AddWithValue("?", pszDefaultLanguage)
		rcdH003(0) = rsH003.ExecuteReader
		' Resume Next keeps ExecuteReader from throwing, so failure is detected only here through
		' Err.Number.
		If Err.Number <> 0 Then
			pszErrorText = "H003-003 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H003-003 " & pszSQL
			WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If
		If rcdH003(0).HasRows Then
			pintH003Index = 0
			Do While rcdH003(0).Read
				' Both arrays grow by one slot per row. For example, three NG rows leave indexes 0
				' to 2 filled and pintH003Index at 3.
				ReDim Preserve arrNutrientGroupDescs(pintH003Index)
				arrNutrientGroupDescs(pintH003Index) = Trim(rcdH003(0).Item(0).ToString)
				ReDim Preserve arrNutrientGroupCodes(pintH003Index)
				arrNutrientGroupCodes(pintH003Index) = Trim(rcdH003(0).Item(1).ToString)
				pintH003Index = pintH003Index + 1
				If Err.Number <> 0 Then
					pszErrorText = "H003-006 " & Err.Number & " " & Err.Description
					WriteDiagnostics()
					txtMessage.Text = pszErrorText
					pszErrorText = "H003-006 " & pszSQL
					WriteDiagnostics()
					Exit Do
				End If
			Loop 
		Else
			pszErrorText = "H003-009 No NG common codes found "
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H003-009 " & pszSQL
			WriteDiagnostics()
			' Clears any pending error, so the next Err checks report only new failures.
			Err.Clear()
		End If
		' The reader is closed before the next command runs on the same connection, which cannot
		' serve a second open reader.
		rcdH003(0).Close()
		
		'look up the selected shopping list
		pszSQL = "SELECT ch_shopping_list_desc,dt_shopped,ky_location_id "
		pszSQL = pszSQL & "FROM tblShoppingLists "
		pszSQL = pszSQL & "WHERE ky_shopping_list_id = ?"
		rsH003 = New OleDb.OleDbCommand(pszSQL, cn)
		rsH003.Parameters.AddWithValue("?", CInt(txtShoppingListID.Text))
		rcdH003(0) = rsH003.ExecuteReader
		If Err.Number <> 0 Then
			pszErrorText = "H003-012 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H003-012 " & pszSQL
			WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If
		If rcdH003(0).HasRows Then
			rcdH003(0).Read()
			txtDescription.Text = Trim(rcdH003(0).Item(0).ToString)
			' The stored date goes through text and CDate, then appears in the short date format,
			' which Update later parses back with IsDate and CDate.
			txtDateShopped.Text = FormatDateTime(CDate(rcdH003(0).Item(1).ToString), DateFormat.ShortDate)
			pintH003LocationID = CLng(rcdH003(0).Item(2).ToString)
			txtCopy.Enabled = True
			txtNutrients.Enabled = True
			txtUpdate.Enabled = True
			
			picCopy.Enabled = True
			picNutrients.Enabled = True
			picUpdate.Enabled = True
			
			' By this point the buttons are already enabled. A conversion error is only logged and
			' cleared, so the nutrient load still runs.
			If Err.Number <> 0 Then
				pszErrorText = "H003-15 " & Err.Number & " " & Err.Description
				WriteDiagnostics()
				Err.Clear()
			End If
		Else
			pszErrorText = "H003-0018 Shopping List not found ID = " & txtShoppingListID.Text
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H003-0018 " & pszSQL
			WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If
		rcdH003(0).Close()
		
		'load listview object with a list of nutrients for this shopping list
		pszSQL = "SELECT cc_nutrition_group,ch_common_desc,ch_quantity,ch_nutrient_desc "
		' Three tables are joined in the WHERE clause. The NU common code whose value equals
		' cc_nutrition_ingredient supplies the nutrient's display name in the current language.
		' Parameter order is list ID, then language.
		pszSQL = pszSQL & "FROM tblCommonCodes,tblNutrients,tblShoppingListNutrients "
		pszSQL = pszSQL & "WHERE ky_shopping_list_id = ? "
		pszSQL = pszSQL & "AND tblNutrients.ky_nutrient_id = tblShoppingListNutrients.ky_nutrient_id "
		pszSQL = pszSQL & "AND cc_language = ? "
		pszSQL = pszSQL & "AND cc_common_type = 'NU' "
		pszSQL = pszSQL & "AND cc_common_value = cc_nutrition_ingredient "
		pszSQL = pszSQL & "ORDER BY cc_nutrition_group,ch_common_desc,ch_quantity"
		rsH003 = New OleDb.OleDbCommand(pszSQL, cn)
		rsH003.Parameters.AddWithValue("?", CInt(txtShoppingListID.Text))
		rsH003.Parameters.AddWithValue("?", pszDefaultLanguage)
		rcdH003(0) = rsH003.ExecuteReader
		If Err.Number <> 0 Then
			pszErrorText = "H003-015 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H003-015 " & pszSQL
			WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If
		' Clear also removes the columns, so they are added again on every activation.
		lstNutrients.Clear()
		lstNutrients.Columns.Add("Group", 150, System.Windows.Forms.HorizontalAlignment.Left)
		lstNutrients.Columns.Add("Nutrients", 200, System.Windows.Forms.HorizontalAlignment.Left)
		lstNutrients.Columns.Add("Quantity", 100, System.Windows.Forms.HorizontalAlignment.Left)
		lstNutrients.Columns.Add("Description", 300, System.Windows.Forms.HorizontalAlignment.Left)
		If rcdH003(0).HasRows Then
			Do While rcdH003(0).Read
				pintH003Index = -1
				' BinarySearch returns the index on a match and a negative number otherwise. With
				' codes {"A1","B2","C3"}, "B2" gives 1, which selects arrNutrientGroupDescs(1),
				' while "B0" gives -2. The -1 preset covers the case where no NG codes were loaded
				' and the array is Nothing.
				If arrNutrientGroupCodes IsNot Nothing Then pintH003Index = Array.BinarySearch(arrNutrientGroupCodes, Trim(rcdH003(0).Item(0).ToString))
				If pintH003Index < 0 Then
					' When no NG description exists, the raw group code is shown and the miss is
					' logged.
					pasH003(0) = Trim(rcdH003(0).Item(0).ToString)
					pszErrorText = "H003-018 no type NG common code for " & rcdH003(0).Item(0).ToString
					WriteDiagnostics()
				Else
					pasH003(0) = arrNutrientGroupDescs(pintH003Index)
				End If
				pasH003(1) = Trim(rcdH003(0).Item(1).ToString)
				pasH003(2) = Trim(rcdH003(0).Item(2).ToString)
				pasH003(3) = Trim(rcdH003(0).Item(3).ToString)
				' pasH003 is reused for every row. Each field is overwritten before the item is
				' built from it.
				pudtH003NutrientList = New ListViewItem(pasH003)
				lstNutrients.Items.Add(pudtH003NutrientList)
				If Err.Number <> 0 Then
					pszErrorText = "H003-21 " & Err.Number & " " & Err.Description
					WriteDiagnostics()
					txtMessage.Text = pszErrorText
					pszErrorText = "H003-21 " & pszSQL
					WriteDiagnostics()
					Exit Do
				End If
			Loop 
		Else
			pszErrorText = "H003-24 no nutrients for this shopping list " & txtShoppingListID.Text
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H003-24 " & pszSQL
			WriteDiagnostics()
		End If
		rcdH003(0).Close()
		cn.Close()
	End Sub
	''' <summary>
	''' Each text label forwards its click to the matching picture handler, so both behave the same.
	''' </summary>
	Private Sub txtCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCopy.Click
		Call picCopy_Click(picCopy, New System.EventArgs())
	End Sub
	Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
		Call picMenu_Click(picMenu, New System.EventArgs())
	End Sub
	Private Sub txtNutrients_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNutrients.Click
		Call picNutrients_Click(picNutrients, New System.EventArgs())
	End Sub
	Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
		Call picPrior_Click(picPrior, New System.EventArgs())
	End Sub
	Private Sub txtUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUpdate.Click
		Call picUpdate_Click(picUpdate, New System.EventArgs())
	End Sub
	''' <summary>
	''' Inserts a new tblShoppingLists row with the current user, the loaded location and a
	''' time-stamped description, then points the screen at the new ID. txtDescription keeps the new
	''' text even if the insert fails.
	''' </summary>
	Private Sub picCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picCopy.Click
		On Error Resume Next
		Dim mcmdH003 As OleDb.OleDbCommand
		Dim mrcdH003 As OleDb.OleDbDataReader
		
		Dim pszFormatedTime As String
		
		txtMessage.Text = ""
		
		pszFormatedTime = FormatDateTime(Now, DateFormat.ShortTime)
		pszCleanString = Trim(txtDescription.Text)
		Call CleanTheString()
		' The short time is appended, so "Weekly" becomes something like "Weekly 3:45 PM". Copying
		' again appends another time, for example "Weekly 3:45 PM 3:46 PM".
		txtDescription.Text = pszCleanString & " " & pszFormatedTime
		
		OpenLocalDatabaseConnection() 'open database
		If pszDatabaseStatus = "none" Then Exit Sub
		' Only a tblShoppingLists row is written here; no nutrient rows are copied.
		pszSQL = "INSERT INTO tblShoppingLists(dt_shopped,ky_user_id,ky_location_id,"
		' The date shopped is the fixed literal in the SQL, not the date on screen. The user and
		' location IDs are numbers placed directly in the text, and only the description is a
		' parameter.
		pszSQL = pszSQL & "ch_shopping_list_desc) VALUES (#12/31/9999#," & pintLoggedUserID & ","
		pszSQL = pszSQL & pintH003LocationID & ",?)"
		mcmdH003 = New OleDb.OleDbCommand(pszSQL, cn)
		mcmdH003.Parameters.AddWithValue("?", Trim(txtDescription.Text))
		pintH003Index = mcmdH003.ExecuteNonQuery
		If Err.Number <> 0 Then
			pszErrorText = "H003-45 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H003-45 " & pszSQL
			WriteDiagnostics()
		Else
			txtMessage.Text = "H003-48 copy successful"
			' The screen now shows the copy, this user's newest list, so its ID replaces the
			' original's for Update and Nutrients, and its list of nutrients is empty.
			pszSQL = "SELECT MAX(ky_shopping_list_id) FROM tblShoppingLists WHERE ky_user_id = ?"
			mcmdH003 = New OleDb.OleDbCommand(pszSQL, cn)
			mcmdH003.Parameters.AddWithValue("?", pintLoggedUserID)
			mrcdH003 = mcmdH003.ExecuteReader
			mrcdH003.Read()
			txtShoppingListID.Text = mrcdH003.Item(0).ToString
			mrcdH003.Close()
			lstNutrients.Items.Clear()
		End If
		cn.Close()
	End Sub
	''' <summary>
	''' Hides this form instead of closing it, because closing runs EndTheApp through the Closing
	''' handler.
	''' </summary>
	Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
		Me.Hide()
		frmIMSH000.Show()
	End Sub
	Private Sub picNutrients_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picNutrients.Click
		Me.Hide()
		' The description and ID are handed over before Show, so frmIMSH031 has them when it
		' displays.
		frmIMSH031.txtShoppingListDesc.Text = txtDescription.Text
		frmIMSH031.txtShoppingListID.Text = txtShoppingListID.Text
		frmIMSH031.Show()
	End Sub
	Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
		Me.Hide()
		frmIMSH001.Show()
	End Sub
	''' <summary>
	''' Validates the cleaned description and the date, rejects a description this user already has
	''' on another list, then updates the date and description of the current list.
	''' </summary>
	Private Sub picUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picUpdate.Click
		On Error Resume Next
		
		Dim mrcdH003(1) As OleDb.OleDbDataReader
		Dim mcmdH003(1) As OleDb.OleDbCommand
		txtMessage.Text = ""
		'need to prevent insert error due to primary key violation
		'first look for an existing key with the same description
		pszCleanString = Trim(txtDescription.Text)
		Call CleanTheString()
		txtDescription.Text = pszCleanString
		' A description that is empty after cleaning and trimming, such as "   ", stops the update
		' before the database is opened.
		If Len(Trim(txtDescription.Text)) < 1 Then
			pszErrorText = "H003-57 description must be at least 1 character "
			txtMessage.Text = pszErrorText
			WriteDiagnostics()
			Exit Sub
		End If
		' IsDate accepts any date the current culture can parse, not just the format named in the
		' message.
		If Not IsDate(txtDateShopped.Text) Then
			pszErrorText = "H003-63 date must be MM/DD/YYYY "
			txtMessage.Text = pszErrorText
			WriteDiagnostics()
			Exit Sub
		End If
		OpenLocalDatabaseConnection() 'open database
		If pszDatabaseStatus = "none" Then Exit Sub
		pszSQL = "SELECT ky_shopping_list_id FROM tblShoppingLists "
		pszSQL = pszSQL & "WHERE ky_user_id = " & pintLoggedUserID & " "
		pszSQL = pszSQL & "AND ch_shopping_list_desc = ? "
		' The current list is excluded, so saving with an unchanged description does not match its
		' own row.
		pszSQL = pszSQL & "AND ky_shopping_list_id <> ?"
		mcmdH003(0) = New OleDb.OleDbCommand(pszSQL, cn)
		mcmdH003(0).Parameters.AddWithValue("?", Trim(txtDescription.Text))
		mcmdH003(0).Parameters.AddWithValue("?", CInt(txtShoppingListID.Text))
		mrcdH003(0) = mcmdH003(0).ExecuteReader
		If Err.Number <> 0 Then
			pszErrorText = "H003-066 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H003-066 " & pszSQL
			WriteDiagnostics()
			cn.Close()
		Else
			If mrcdH003(0).HasRows = True Then
				pszErrorText = "H003-069 this description already exists for this user"
				WriteDiagnostics()
				txtMessage.Text = pszErrorText
				pszErrorText = "H003-069 " & pszSQL
				WriteDiagnostics()
				mrcdH003(0).Close()
				cn.Close()
			Else
				mrcdH003(0).Close()
				
				'write the record into tblShoppingLists
				pszSQL = "UPDATE tblShoppingLists SET dt_shopped = ?"
				pszSQL = pszSQL & ",ch_shopping_list_desc = ?"
				pszSQL = pszSQL & " WHERE ky_shopping_list_id = ?"
				mcmdH003(0) = New OleDb.OleDbCommand(pszSQL, cn)
				mcmdH003(0).Parameters.AddWithValue("?", CDate(txtDateShopped.Text))
				mcmdH003(0).Parameters.AddWithValue("?", Trim(txtDescription.Text))
				mcmdH003(0).Parameters.AddWithValue("?", CInt(txtShoppingListID.Text))
				pintH003Index = mcmdH003(0).ExecuteNonQuery
				If Err.Number <> 0 Then
					pszErrorText = "H003-72 " & Err.Number & " " & Err.Description
					WriteDiagnostics()
					txtMessage.Text = pszErrorText
					pszErrorText = "H003-72 " & pszSQL
					WriteDiagnostics()
				Else
					txtMessage.Text = "H003-75 update successful"
				End If
				cn.Close()
			End If
		End If
		
	End Sub
	''' <summary>
	''' Cancel makes a round trip through a Short and is written back unchanged, so closing this
	''' form always runs EndTheApp.
	''' </summary>
	Private Sub frmIMSH003_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		Dim Cancel As Short = eventArgs.Cancel
		Call EndTheApp()
		eventArgs.Cancel = Cancel
	End Sub
	Private Sub frmIMSH003_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
		On Error Resume Next
		
		' A right-click opens frmIMSH025 with this form's name and title in txtFrom. Other buttons
		' do nothing.
		If e.Button = Windows.Forms.MouseButtons.Right Then
			frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
			frmIMSH025.Show()
			If Err.Number <> 0 Then
				pszErrorText = "H003-96 " & Err.Number & " " & Err.Description
				WriteDiagnostics()
			End If
		End If
	End Sub
End Class
