Option Strict Off
Option Explicit On

Public Class frmIMSH001 
	Inherits System.Windows.Forms.Form
	
	'module frmIMSH001
	'
	'purpose     display shopping lists
	'
	
	Dim pintH001Index As Integer 'generic table index used for any purpose
	''' <summary>
	''' This value is set only when a row is selected and keeps its last value after the list is
	''' refilled.
	''' </summary>
	Dim pintH001ShoppingListID As Long 'shopping list selected by the user
    Dim pszH001SearchValue As String 'search value selected by user
    Dim pszH001SortOrder As String 'sort order selected by user

    Dim arrShoppingListIDs() As Long 'shopping list IDs on file (needed for adding new list)
    Dim arrSearchValues() As String 'search values corresponding to labels
    Dim arrSortOrders() As String 'sort orders corresponding to labels

    ''' <summary>
    ''' Activated runs every time this form is shown again, so the sort falls back to date order and
    ''' the search value is emptied on each return from another form.
    ''' </summary>
    Private Sub frmIMSH001_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated

        ' Errors during activation are not shown to the user; only the last one is logged at the
        ' end.
        On Error Resume Next

        pszErrorText = "H001-01 activated at = " & Now
        WriteDiagnostics()

        'clear the error message box
        txtMessage.Text = ""

        'set the initial sort order for the chosen shopping list in edit mode
        pszH001SortOrder = "DA"

        'set the initial search value for the chosen shopping list in edit mode
        pszH001SearchValue = ""

        'set the colors of the form and its controls
        Me.BackColor = frmIMSH000.BackColor

        ' Labels take the label colour, clickable controls the enabled colour and read-only boxes
        ' the disabled colour, all from shared values.
        lblSearchFor.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblShoppingLists.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblSortBy.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lstSearches.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstShopping.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstSorts.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        txtAdd.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtDelete.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtUpdate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtShoppingList.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtSort.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        'fill the list boxes (common codes)
        FillTheSortList()
        ' Both list boxes are filled before the list view, and each fill opens and closes the
        ' connection on its own.
        FillTheSearchList()

        'fill the list view
        FillTheListView()

        ' Err.Number holds only the most recent error, so earlier ones in this method are not
        ' logged here.
        If Err.Number Then
            pszErrorText = "H001-03 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    Private Sub FillTheListView()

        Dim pszShoppingList(3) As String
        Dim pitmH001 As ListViewItem
        Dim pcmdH001 As OleDb.OleDbCommand
        Dim prdH001 As OleDb.OleDbDataReader

        On Error Resume Next

        'clear the list view
        lstShopping.Clear()

        'clear the error message box
        txtMessage.Text = ""

        'disable everything on the form until the user next selects a shopping list
        txtDelete.Enabled = False
        ' Delete and update stay off until a row is picked, because pintH001ShoppingListID still
        ' holds the previous selection, which may be the list just deleted.
        picDelete.Enabled = False
        txtUpdate.Enabled = False
        picUpdate.Enabled = False

        'open local copy of database
        OpenLocalDatabaseConnection()

        ' When the status is "none" the method returns with the list view already cleared and no
        ' columns added.
        If pszDatabaseStatus = "none" Then

            Exit Sub

        End If

        'set up the SQL statement to display the shopping lists for this user ID
        pszSQL = "SELECT ch_location_desc,ch_shopping_list_desc,dt_shopped,"
        pszSQL = pszSQL & "ky_shopping_list_id FROM tblShoppingLists,tblLocations "
        pszSQL = pszSQL & "WHERE tblShoppingLists.ky_location_id = tblLocations.ky_location_id "
        ' Both tables are filtered on the logged user, so a list only appears when its location
        ' belongs to the same user.
        pszSQL = pszSQL & "AND tblLocations.ky_user_id = " & pintLoggedUserID & " "
        pszSQL = pszSQL & "AND tblShoppingLists.ky_user_id = " & pintLoggedUserID & " "
        ' "DE" sorts by description and "DA" by date, newest first; any other code, including an
        ' empty one, falls through to sorting by location.
        If pszH001SortOrder = "DE" Then
            pszSQL = pszSQL & "ORDER BY ch_shopping_list_desc"
        ElseIf pszH001SortOrder = "DA" Then
            pszSQL = pszSQL & "ORDER BY dt_shopped DESC"
        Else
            pszSQL = pszSQL & "ORDER BY ch_location_desc"
        End If

        pcmdH001 = New OleDb.OleDbCommand(pszSQL, cn)
        prdH001 = pcmdH001.ExecuteReader

        ' With On Error Resume Next a failed query does not stop the method, so this check must
        ' come before the reader is used; the connection is closed before leaving.
        If Err.Number Then
            pszErrorText = "H001-06 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H001-06 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub

        End If

        'set up the columns
        lstShopping.Columns.Add("Location", 250, HorizontalAlignment.Left)
        ' Clear at the top removes columns as well as items, so all three columns are added again
        ' on every fill.
        lstShopping.Columns.Add("Description", 300, HorizontalAlignment.Left)
        lstShopping.Columns.Add("Date", 120, HorizontalAlignment.Left)

        'fill the list view
        pintH001Index = 0

        If prdH001.HasRows Then

            Do Until Not prdH001.Read

                'get a shopping list record
                pszShoppingList(0) = Trim(prdH001.Item(0).ToString)
                pszShoppingList(1) = Trim(prdH001.Item(1).ToString)
                ' A date value that CDate cannot convert raises an error that the check at the
                ' bottom of the loop reports, and reading then stops.
                pszShoppingList(2) = CStr(FormatDateTime(CDate(prdH001.Item(2).ToString), DateFormat.ShortDate))
                pitmH001 = New ListViewItem(pszShoppingList)
                lstShopping.Items.Add(pitmH001)

                'save the shopping list ID in the array
                ReDim Preserve arrShoppingListIDs(pintH001Index)
                ' The array grows by one slot per row read, keeping position n in step with list
                ' view row n; the ID is not shown in any column, so this array is the only way
                ' back to it.
                arrShoppingListIDs(pintH001Index) = CLng(prdH001.Item(3).ToString)

                pintH001Index = pintH001Index + 1

                ' This check runs once per row, so the first failing row ends the loop while the
                ' rows already read stay in the view.
                If Err.Number Then
                    pszErrorText = "H001-09 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H001-09 " & pszSQL
                    WriteDiagnostics()
                    Exit Do

                End If

            Loop

        Else
            ' Having no lists is reported in the message box, but the columns are still set up and
            ' the view is left empty.
            pszErrorText = "H001-12 no shopping lists for this user " & pintLoggedUserID
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H001-12 " & pszSQL
            WriteDiagnostics()
        End If

        prdH001.Close()

        ' Each fill opens and closes the connection itself, so the fills called from Activated
        ' never share an open connection.
        cn.Close()

        If Err.Number Then
            pszErrorText = "H001-15 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub
    Private Sub lstShopping_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstShopping.SelectedIndexChanged

        On Error Resume Next

        If lstShopping.SelectedItems.Count < 1 Then Exit Sub
        ' The selected row's position is used directly as an index into arrShoppingListIDs,
        ' because FillTheListView adds each row and its ID together in reader order, so row n and
        ' array slot n always describe the same list.
        pintH001ShoppingListID = arrShoppingListIDs(lstShopping.SelectedIndices(0))

        'enable everything on the form
        txtDelete.Enabled = True
        picDelete.Enabled = True
        txtUpdate.Enabled = True
        picUpdate.Enabled = True

        If Err.Number Then
            pszErrorText = "H001-18 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub
    Private Sub FillTheSortList()

        Dim pcmdH001 As OleDb.OleDbCommand
        Dim prdH001 As OleDb.OleDbDataReader

        On Error Resume Next

        'clear the list box
        lstSorts.Items.Clear()

        'open local copy of database
        OpenLocalDatabaseConnection()

        If pszDatabaseStatus = "none" Then

            Exit Sub

        End If

        'set up the SQL statement
        pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
        ' 'SO' rows supply the sort choices, and the matching 'SE' rows below supply the search
        ' choices.
        pszSQL = pszSQL & "WHERE cc_common_type = 'SO' "
        pszSQL = pszSQL & "AND cc_language = ? "
        ' The 'AA' code is kept out of the choices offered.
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        pszSQL = pszSQL & "ORDER BY ch_common_desc"

        pcmdH001 = New OleDb.OleDbCommand(pszSQL, cn)
        ' A language of Nothing is replaced with an empty string, so the query then only matches
        ' rows whose language is empty.
        pcmdH001.Parameters.AddWithValue("@cc_language", If(pszDefaultLanguage, ""))

        prdH001 = pcmdH001.ExecuteReader

        'if an error occurred, log the error
        If Err.Number Then
            pszErrorText = "H001-021 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H001-021 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        'if a record was returned, get the data from the record
        If prdH001.HasRows Then

            pintH001Index = 0
            Do Until Not prdH001.Read

                'add the common description to the listbox
                lstSorts.Items.Add(Trim(prdH001.Item(0).ToString))

                'save the common code in the array
                ReDim Preserve arrSortOrders(pintH001Index)
                ' Slot n holds the code for list box item n, since both are added in the same
                ' loop.
                arrSortOrders(pintH001Index) = Trim(prdH001.Item(1).ToString)

                pintH001Index = pintH001Index + 1

                'if an error occurred, log the error
                If Err.Number Then
                    pszErrorText = "H001-024 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H001-024 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If

            Loop

        Else

            'no records were found
            pszErrorText = "H001-027 No SO common codes found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H001-027 " & pszSQL
            WriteDiagnostics()
            Err.Clear()
        End If

        prdH001.Close()

        cn.Close()

        If Err.Number Then
            pszErrorText = "H001-030 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    Private Sub FillTheSearchList()

        Dim pcmdH001 As OleDb.OleDbCommand
        Dim prdH001 As OleDb.OleDbDataReader

        On Error Resume Next

        'clear the listbox
        lstSearches.Items.Clear()

        'open local copy of database
        OpenLocalDatabaseConnection()

        If pszDatabaseStatus = "none" Then

            Exit Sub

        End If

        'set up the SQL statement
        pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_common_type = 'SE' "
        pszSQL = pszSQL & "AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        pszSQL = pszSQL & "ORDER BY ch_common_desc"

        pcmdH001 = New OleDb.OleDbCommand(pszSQL, cn)
        pcmdH001.Parameters.AddWithValue("@cc_language", If(pszDefaultLanguage, ""))

        prdH001 = pcmdH001.ExecuteReader

        'if an error occurred, log the error
        If Err.Number Then
            pszErrorText = "H001-033 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H001-033 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        'if a record was returned, get the data from the record
        If prdH001.HasRows Then

            pintH001Index = 0
            Do Until Not prdH001.Read

                'add the common description into the listbox
                lstSearches.Items.Add(Trim(prdH001.Item(0).ToString))

                'save the common code in the array
                ReDim Preserve arrSearchValues(pintH001Index)
                arrSearchValues(pintH001Index) = Trim(prdH001.Item(1).ToString)

                pintH001Index = pintH001Index + 1

                'if an error occurred, log the error
                If Err.Number Then
                    pszErrorText = "H001-036 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H001-036 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If

            Loop

        Else

            'no records were found
            pszErrorText = "H001-039 No SE common codes found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H001-039 " & pszSQL
            WriteDiagnostics()
            Err.Clear()
        End If

        prdH001.Close()

        cn.Close()

        If Err.Number Then
            pszErrorText = "H001-042 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub
    Private Sub lstSorts_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstSorts.SelectedIndexChanged

        ' Clearing or refilling the list box leaves SelectedIndex at -1, which must not be used as
        ' an index into arrSortOrders.
        If lstSorts.SelectedIndex < 0 Then Exit Sub

        'save the code of the selected sort item in the sort value
        pszH001SortOrder = arrSortOrders(lstSorts.SelectedIndex)
        ' The box shows the chosen label while the matching code is kept in pszH001SortOrder.
        txtSort.Text = Trim(lstSorts.Text)

        'refill the list view using the new order
        FillTheListView()

        If Err.Number Then
            pszErrorText = "H001-042 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    Private Sub lstSearches_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstSearches.SelectedIndexChanged

        On Error Resume Next

        ' The guard covers the -1 index reported when the list box is cleared or loses its
        ' selection.
        If lstSearches.SelectedIndex < 0 Then Exit Sub

        'save the code of the selected search item in the search value
        pszH001SearchValue = arrSearchValues(lstSearches.SelectedIndex)

        'hide this form
        Me.Hide()

        frmIMSH004.Show()

        If Err.Number Then
            pszErrorText = "H001-043 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    ''' <summary>
    ''' Each caption box forwards to its picture's handler, so clicking either one runs the same
    ''' code.
    ''' </summary>
    Private Sub txtAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAdd.Click
        picAdd_Click(picAdd, New System.EventArgs())
    End Sub
    Private Sub txtDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDelete.Click
        picDelete_Click(picDelete, New System.EventArgs())
    End Sub
    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub
    Private Sub txtUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUpdate.Click
        picUpdate_Click(picUpdate, New System.EventArgs())
    End Sub
    Private Sub picAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picAdd.Click

        'hide this form
        Me.Hide()

        'show add form
        frmIMSH002.Show()

    End Sub
    Private Sub picDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picDelete.Click

        Dim pcmdH001 As OleDb.OleDbCommand

        On Error Resume Next

        'check to see if the local database is available
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then

            Exit Sub

        End If

        'delete the shopping list row from the shopping list table in the local database
        pszSQL = "DELETE FROM tblShoppingLists WHERE ky_shopping_list_id = " & pintH001ShoppingListID
        ' The statements run in order and the second one runs even if the first failed; the first
        ' one's outcome is what the message box shows.
        pcmdH001 = New OleDb.OleDbCommand(pszSQL, cn)
        pcmdH001.ExecuteNonQuery()

        If Err.Number Then
            pszErrorText = "H001-045 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H001-045 " & pszSQL
            WriteDiagnostics()
            Err.Clear()
        Else
            pszErrorText = "H001-048 Shopping list ID " & pintH001ShoppingListID & " deleted"
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
        End If

        'delete the shopping list nutrient rows from the list nutrient table
        pszSQL = "DELETE FROM tblShoppingListNutrients WHERE ky_shopping_list_id = " & pintH001ShoppingListID
        ' Nutrient rows are removed by the same ID, so none are left pointing at the deleted list.
        pcmdH001 = New OleDb.OleDbCommand(pszSQL, cn)
        pcmdH001.ExecuteNonQuery()

        If Err.Number Then
            pszErrorText = "H001-051 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H001-051 " & pszSQL
            WriteDiagnostics()
        Else
            pszErrorText = "H001-054 Shopping list ID " & pintH001ShoppingListID & " deleted from tblShoppingListNutrients"
            WriteDiagnostics()
        End If

        'close the local database
        cn.Close()

        Dim pszH001Message As String = txtMessage.Text

        'refresh the list view
        FillTheListView()

        If txtMessage.Text = "" Then txtMessage.Text = pszH001Message

    End Sub
    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click

        'hide this form
        Me.Hide()

        'show shopping menu form
        frmIMSH000.Show()

    End Sub
    ''' <summary>
    ''' The ID must be placed in the textbox before Show, so that the maintenance form has it when
    ''' it opens.
    ''' </summary>
    Private Sub picUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picUpdate.Click

        'hide this form
        Me.Hide()

        'save the shopping list ID in the hidden textbox
        frmIMSH003.txtShoppingListID.Text = CStr(pintH001ShoppingListID)

        'show the maintenance form
        frmIMSH003.Show()

    End Sub
    ''' <summary>
    ''' Only a right-click opens live chat; txtFrom receives the form name and title, for example
    ''' "frmIMSH001 HERON Shopping Menu".
    ''' </summary>
    Private Sub frmIMSH001_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseClick

        On Error Resume Next

        'test for the right-click of the mouse
        If e.Button = Windows.Forms.MouseButtons.Right Then

            'come from this form
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString

            'show the live chat form
            frmIMSH025.Show()

            'if there was an error, log it
            If Err.Number Then

                pszErrorText = "H001-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()

            End If

        End If

    End Sub
	''' <summary>
	''' Closing this form ends the whole application, not just this screen.
	''' </summary>
	Private Sub frmIMSH001_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		' Cancel makes a round trip through Short, where True becomes -1 and turns back into True,
		' so the incoming value is kept.
		Dim Cancel As Short = eventArgs.Cancel
		
		'quit the application
		EndTheApp()
		
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Load runs only once, so the position, size and icon taken from the menu form are set once,
	''' while the colours are reset on every activation.
	''' </summary>
	Private Sub frmIMSH001_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		On Error Resume Next
		
		'make sure the form is in normal screen mode (not minimized or maximized)
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		
		'put the form in the upper left corner
		Me.Top = 0
		Me.Left = 0
		
		'set the form to be the same as the menu form
		Me.Width = frmIMSH000.Width
		Me.Height = frmIMSH000.Height
		Me.Icon = frmIMSH000.Icon
		
	End Sub
End Class
