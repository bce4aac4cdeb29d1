' Lets the logged-in user record, for one of their shopping lists shopped in the last 30 days,
' when they left the store and arrived home, and for each nutrient row on that list when and where
' it was stored. Activation fills the shopping-list and storage list boxes from the local database
' and resets the selected keys. Picking a shopping list loads its times and its nutrient rows,
' picking a nutrient loads its stored time and storage place, and picking a storage option sets
' the code to save. Each list box has a parallel array whose element i holds the key for item i.
' The update button writes the list times and then, if a nutrient is chosen, its storage. Errors
' pass through On Error Resume Next and are caught by checking Err.Number, then logged through
' WriteDiagnostics with an H013 code, many also shown in txtMessage.
Imports System.ComponentModel
Imports System.Data.OleDb

Public Class frmIMSH013
    ''' <summary>
    ''' Shared row counter for every fill loop. The update handler also reuses it to hold the
    ''' affected-row count, which is never read.
    ''' </summary>
    Dim pintH013Index As Integer
    ''' <summary>
    ''' Holds a ky_shopping_list_nutrient_id, the key of the row in tblShoppingListNutrients, not a
    ''' tblNutrients key. Zero means no nutrient is chosen.
    ''' </summary>
    Dim pintH013NutrientID As Long
    ''' <summary>
    ''' Zero means no shopping list is chosen, and picUpdate_Click refuses to save in that case.
    ''' </summary>
    Dim pintH013ShoppingListID As Long
    ''' <summary>
    ''' Storage code to save. picUpdate_Click only accepts it when its trimmed length is exactly 2.
    ''' </summary>
    Dim pszH013StorageCode As String
    ''' <summary>
    ''' The three arrays run parallel to lstNutrients, lstShoppingLists and lstStorage. Each reload
    ''' overwrites from index 0 without shrinking the array, so only the first Items.Count entries
    ''' match the current list.
    ''' </summary>
    Dim arrNutrientIDs() As Long
    Dim arrShoppingListIDs() As Long
    Dim arrStorageCodes() As String
    ''' <summary>
    ''' Places the form at the top-left with the same size and icon as frmIMSH000, so moving between
    ''' the two screens looks seamless.
    ''' </summary>
    Private Sub frmIMSH013_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        WindowState = FormWindowState.Normal
        Top = 0
        Left = 0
        Width = frmIMSH000.Width
        Height = frmIMSH000.Height
        Icon = frmIMSH000.Icon
    End Sub
    ''' <summary>
    ''' Runs each time the form regains focus, not only once. Every return to this screen therefore
    ''' reloads both lists and drops any earlier selection.
    ''' </summary>
    Private Sub frmIMSH013_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        On Error Resume Next
        pszErrorText = "H013-01 activated at = " & Now()
        WriteDiagnostics()
        txtMessage.Text = ""
        ' Colours come from shared globals. Labels get the label colour and editable boxes the
        ' enabled colour, while txtMessage and txtStorage get the disabled colour because they are
        ' for display only.
        BackColor = frmIMSH000.BackColor
        lblArrivedHome.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblLeftStore.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblNutrients.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblShoppingLists.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblStorage.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblStorage2.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblStored.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lstNutrients.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstShoppingLists.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstStorage.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtArriveDate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtArriveTime.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtLeftDate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtLeftTime.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtStoredDate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtStoredTime.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtUpdate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtStorage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        ' Clearing the lists also clears their selections, so the nutrient and shopping-list boxes
        ' start empty until a list is picked.
        lstNutrients.Items.Clear()
        lstShoppingLists.Items.Clear()
        lstStorage.Items.Clear()
        txtArriveDate.Text = ""
        txtArriveTime.Text = ""
        txtLeftDate.Text = ""
        txtLeftTime.Text = ""
        txtStorage.Text = ""
        txtStoredDate.Text = ""
        txtStoredTime.Text = ""
        ' Resetting the keys here makes picUpdate_Click demand a fresh selection after every
        ' activation.
        pintH013NutrientID = 0
        pintH013ShoppingListID = 0
        pszH013StorageCode = ""
        ' The cutoff is 30 days back from now. Lists shopped earlier than that are not offered.
        Dim pszMinimumDate As String = DateLiteral(DateAdd(DateInterval.Day, -30, Now()))
        ' get shopping list names for this user
        OpenLocalDatabaseConnection()
        ' If no connection could be opened the form stays with empty lists and no message.
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        pszSQL = "SELECT ch_shopping_list_desc,dt_shopped,ky_shopping_list_id "
        pszSQL = pszSQL & "FROM tblShoppingLists "
        pszSQL = pszSQL & "WHERE ky_user_id = " & pintLoggedUserID & " "
        ' The cutoff is converted to month/day/year text and placed between #
        ' marks as a date literal.
        pszSQL = pszSQL & "AND dt_shopped >= #" & pszMinimumDate & "# "
        pszSQL = pszSQL & "ORDER BY dt_shopped DESC,ch_shopping_list_desc"
        Dim objCommand As New OleDb.OleDbCommand(pszSQL, cn)
        Dim objDataReader As OleDb.OleDbDataReader = objCommand.ExecuteReader
        ' On Error Resume Next lets a failed ExecuteReader fall through. This check is the only
        ' place that failure is caught, and it closes the connection, so the storage query is
        ' skipped too.
        If Err.Number <> 0 Then
            pszErrorText = "H013-03 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H013-03 " & pszSQL
            WriteDiagnostics()
            cn.Close()
        Else
            ' Newest lists come first because of the ORDER BY, so list index 0 is the most recent
            ' shopping trip.
            pintH013Index = 0
            If objDataReader.HasRows Then
                While objDataReader.Read
                    lstShoppingLists.Items.Add(Trim(objDataReader(0).ToString))
                    ' The array grows by one element per row, keeping arrShoppingListIDs(i)
                    ' aligned with lstShoppingLists item i.
                    ReDim Preserve arrShoppingListIDs(pintH013Index)
                    arrShoppingListIDs(pintH013Index) = CLng(objDataReader(2).ToString)
                    pintH013Index = pintH013Index + 1
                    If Err.Number <> 0 Then
                        pszErrorText = "H013-06 " & Err.Number & " " & Err.Description
                        WriteDiagnostics()
                        txtMessage.Text = pszErrorText
                        pszErrorText = "H013-06 " & pszSQL
                        WriteDiagnostics()
                        Exit While
                    End If
                End While
            Else
                ' An empty result is reported, but the storage list is still loaded below.
                pszErrorText = "H013-09 no shopping lists for this user " & pintLoggedUserID
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H013-09 " & pszSQL
                WriteDiagnostics()
            End If
            objDataReader.Close()
            ' get storage options
            pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
            pszSQL = pszSQL & "WHERE cc_common_type = 'ST' "
            pszSQL = pszSQL & "AND cc_language = '" & pszDefaultLanguage & "' "
            ' Rows of type ST with the default language become storage choices. The value AA is
            ' excluded from the list.
            pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
            pszSQL = pszSQL & "ORDER BY ch_common_desc"
            objCommand = New OleDb.OleDbCommand(pszSQL, cn)
            objDataReader = objCommand.ExecuteReader
            If Err.Number <> 0 Then
                pszErrorText = "H013-12 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                pszErrorText = "H013-12 " & pszSQL
                WriteDiagnostics()
                cn.Close()
            Else
                ' Storage codes are kept trimmed so the length-2 test in picUpdate_Click sees the
                ' bare code.
                If objDataReader.HasRows Then
                    pintH013Index = 0
                    While objDataReader.Read
                        lstStorage.Items.Add(Trim(objDataReader(0).ToString))
                        ReDim Preserve arrStorageCodes(pintH013Index)
                        arrStorageCodes(pintH013Index) = Trim(objDataReader(1).ToString)
                        pintH013Index = pintH013Index + 1
                        If Err.Number <> 0 Then
                            pszErrorText = "H013-15 " & Err.Number & " " & Err.Description
                            WriteDiagnostics()
                            txtMessage.Text = pszErrorText
                            pszErrorText = "H013-15 " & pszSQL
                            WriteDiagnostics()
                            Exit While
                        End If
                    End While
                Else
                    pszErrorText = "H013-18 No ST common codes found "
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H013-18 " & pszSQL
                    WriteDiagnostics()
                    ' Clearing Err here stops the later check after cn.Close from reporting a
                    ' stale error.
                    Err.Clear()
                End If
                objDataReader.Close()
                ' The connection is opened and closed around each load or save, never held between
                ' events.
                cn.Close()
                If Err.Number <> 0 Then
                    pszErrorText = "H013-21 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads the chosen list's left-store and arrived-home times, then rebuilds lstNutrients with
    ''' that list's nutrient rows.
    ''' </summary>
    Private Sub lstShoppingLists_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstShoppingLists.SelectedIndexChanged
        On Error Resume Next
        ' The key comes from the parallel array at the same index as the clicked list item.
        pintH013ShoppingListID = arrShoppingListIDs(lstShoppingLists.SelectedIndex)
        txtArriveDate.Text = ""
        txtArriveTime.Text = ""
        txtLeftDate.Text = ""
        txtLeftTime.Text = ""
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        pszSQL = "SELECT dt_arrived_home,dt_left_store "
        pszSQL = pszSQL & "FROM tblShoppingLists "
        pszSQL = pszSQL & "WHERE ky_shopping_list_id = " & pintH013ShoppingListID & " "
        Dim objCommand As New OleDb.OleDbCommand(pszSQL, cn)
        Dim objDataReader As OleDb.OleDbDataReader = objCommand.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H013-24 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H013-24 " & pszSQL
            WriteDiagnostics()
            cn.Close()
        Else
            ' Only the first row is read, since the key identifies one list. The date and time
            ' boxes are both filled from the same stored date-time value.
            If objDataReader.HasRows Then
                objDataReader.Read()
                txtArriveDate.Text = FormatDateTime(CDate(objDataReader(0).ToString), DateFormat.ShortDate)
                txtArriveTime.Text = FormatDateTime(CDate(objDataReader(0).ToString), DateFormat.ShortTime)
                txtLeftDate.Text = FormatDateTime(CDate(objDataReader(1).ToString), DateFormat.ShortDate)
                txtLeftTime.Text = FormatDateTime(CDate(objDataReader(1).ToString), DateFormat.ShortTime)
            Else
                pszErrorText = "H013-27 shopping list not found for ID  = " & pintH013ShoppingListID
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H013-27 " & pszSQL
                WriteDiagnostics()
            End If
            objDataReader.Close()
            lstNutrients.Items.Clear()
            ' Clears any error from converting the date-time columns above, so the check after the
            ' nutrient query reacts only to that query.
            Err.Clear()
            ' The second column is the shopping-list-nutrient key, not the nutrient key, so
            ' arrNutrientIDs can address the row that picUpdate_Click later updates.
            pszSQL = "SELECT ch_common_desc,ky_shopping_list_nutrient_id "
            pszSQL = pszSQL & "FROM tblShoppingListNutrients,tblNutrients,tblCommonCodes "
            pszSQL = pszSQL & "WHERE ky_shopping_list_id = " & pintH013ShoppingListID & " "
            pszSQL = pszSQL & "AND tblShoppingListNutrients.ky_nutrient_id = "
            pszSQL = pszSQL & "tblNutrients.ky_nutrient_id "
            pszSQL = pszSQL & "AND cc_common_type = 'NU' "
            pszSQL = pszSQL & "AND cc_language = '" & pszDefaultLanguage & "' "
            ' The nutrient's ingredient code is matched to an NU common code in the default
            ' language to get its display name.
            pszSQL = pszSQL & "AND cc_common_value = cc_nutrition_ingredient "
            pszSQL = pszSQL & "ORDER BY ch_common_desc"
            objCommand = New OleDb.OleDbCommand(pszSQL, cn)
            objDataReader = objCommand.ExecuteReader
            If Err.Number <> 0 Then
                pszErrorText = "H013-30 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H013-30 " & pszSQL
                WriteDiagnostics()
                cn.Close()
            Else
                If objDataReader.HasRows Then
                    pintH013Index = 0
                    While objDataReader.Read
                        lstNutrients.Items.Add(Trim(objDataReader(0).ToString))
                        ReDim Preserve arrNutrientIDs(pintH013Index)
                        ' The trimmed text is converted to Long on assignment to the array
                        ' element.
                        arrNutrientIDs(pintH013Index) = Trim(objDataReader(1).ToString)
                        pintH013Index = pintH013Index + 1
                        If Err.Number <> 0 Then
                            pszErrorText = "H013-33 " & Err.Number & " " & Err.Description
                            WriteDiagnostics()
                            txtMessage.Text = pszErrorText
                            pszErrorText = "H013-33 " & pszSQL
                            WriteDiagnostics()
                            Exit While
                        End If
                    End While
                Else
                    pszErrorText = "H013-36 No nutrients found for shopping list ID = " & pintH013ShoppingListID
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H013-36 " & pszSQL
                    WriteDiagnostics()
                    ' Cleared so the error check after closing the connection does not report a
                    ' stale error.
                    Err.Clear()
                End If
                objDataReader.Close()
                cn.Close()
                If Err.Number <> 0 Then
                    pszErrorText = "H013-39 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only records the chosen code and shows its description. Nothing is written to the database
    ''' until the update button is used.
    ''' </summary>
    Private Sub lstStorage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstStorage.SelectedIndexChanged
        On Error Resume Next
        ' Same index into the parallel array, so item i's description maps to arrStorageCodes(i).
        pszH013StorageCode = arrStorageCodes(lstStorage.SelectedIndex)
        txtStorage.Text = Trim(lstStorage.Text)
        If Err.Number <> 0 Then
            pszErrorText = "H013-42 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    ''' <summary>
    ''' Shows the stored date, time and storage place already saved for the chosen nutrient row, and
    ''' preloads its storage code so an update can keep it without a new choice.
    ''' </summary>
    Private Sub lstNutrients_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstNutrients.SelectedIndexChanged
        On Error Resume Next
        pintH013NutrientID = arrNutrientIDs(lstNutrients.SelectedIndex)
        txtStoredDate.Text = ""
        txtStoredTime.Text = ""
        txtStorage.Text = ""
        ' A SelectedIndex of -1, as when the list is cleared, exits here before any query is run.
        If lstNutrients.SelectedIndex < 0 Then
            Exit Sub
        End If
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        pszSQL = "SELECT dt_storage,ch_common_desc,cc_storage "
        pszSQL = pszSQL & "FROM tblShoppingListNutrients,tblCommonCodes "
        pszSQL = pszSQL & "WHERE ky_shopping_list_nutrient_id = " & pintH013NutrientID & " "
        pszSQL = pszSQL & "AND cc_common_type = 'ST' "
        pszSQL = pszSQL & "AND cc_language = '" & pszDefaultLanguage & "' "
        ' The storage code is joined to its ST common code to get a description. A row whose
        ' cc_storage matches no such code returns nothing and leads to the H013-48 message.
        pszSQL = pszSQL & "AND cc_common_value = cc_storage "
        Dim objCommand As New OleDb.OleDbCommand(pszSQL, cn)
        Dim objDataReader As OleDb.OleDbDataReader = objCommand.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H013-45 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H013-45 " & pszSQL
            WriteDiagnostics()
            cn.Close()
        Else
            If objDataReader.HasRows Then
                objDataReader.Read()
                txtStoredDate.Text = FormatDateTime(CDate(objDataReader(0).ToString), DateFormat.ShortDate)
                txtStoredTime.Text = FormatDateTime(CDate(objDataReader(0).ToString), DateFormat.ShortTime)
                txtStorage.Text = Trim(objDataReader(1).ToString)
                ' Kept untrimmed. picUpdate_Click trims it only for the length test and saves it
                ' as is.
                pszH013StorageCode = objDataReader(2).ToString
            Else
                pszErrorText = "H013-48 shopping list nutrient not found for ID  = " & pintH013NutrientID
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H013-48 " & pszSQL
                WriteDiagnostics()
            End If
            objDataReader.Close()
            cn.Close()
            If Err.Number <> 0 Then
                pszErrorText = "H013-51 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Hides this form rather than closing it, because the Closing handler would end the
    ''' application.
    ''' </summary>
    Private Sub picMenu_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles picMenu.Click
        Me.Hide()
        frmIMSH000.Show()
    End Sub
    ''' <summary>
    ''' Saves in two independent steps. The shopping-list times are written first and committed
    ''' before the nutrient's storage is checked, so a bad nutrient entry never undoes the first
    ''' update.
    ''' </summary>
    Private Sub picUpdate_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles picUpdate.Click
        On Error Resume Next
        If pintH013ShoppingListID = 0 Then
            pszErrorText = "H013-54 please select a shopping list"
            txtMessage.Text = pszErrorText
        Else
            ' Date and time boxes are joined with one space to form a single text that IsDate and
            ' CDate can parse.
            Dim pszArrivedHome As String = Trim(txtArriveDate.Text) & " " & Trim(txtArriveTime.Text)
            Dim pszLeftStore As String = Trim(txtLeftDate.Text) & " " & Trim(txtLeftTime.Text)
            ' Empty Then branches mean only invalid input acts. Each check exits before any
            ' database work.
            If IsDate(pszArrivedHome) = True Then
            Else
                pszErrorText = "H013-57 arrived home should be MM/DD/YYYY and hh:mm"
                txtMessage.Text = pszErrorText
                Exit Sub
            End If
            If IsDate(pszLeftStore) = True Then
            Else
                pszErrorText = "H013-60 left store should be MM/DD/YYYY and hh:mm"
                txtMessage.Text = pszErrorText
                Exit Sub
            End If
            OpenLocalDatabaseConnection()
            If pszDatabaseStatus = "none" Then
                Exit Sub
            End If
            ' OleDb placeholders are positional (?), so the parameters must be added in the same
            ' order as the question marks. The parameter names are not used to match them.
            pszSQL = "UPDATE tblShoppingLists SET dt_arrived_home = "
            pszSQL = pszSQL & "?,dt_left_store = "
            pszSQL = pszSQL & "? "
            pszSQL = pszSQL & "WHERE ky_shopping_list_id = " & pintH013ShoppingListID
            Dim objCommand As New OleDb.OleDbCommand(pszSQL, cn)
            objCommand.Parameters.Add("@ArrivedHome", OleDb.OleDbType.Date).Value = CDate(pszArrivedHome)
            objCommand.Parameters.Add("@LeftStore", OleDb.OleDbType.Date).Value = CDate(pszLeftStore)
            pintH013Index = objCommand.ExecuteNonQuery()
            ' Success is judged only by Err.Number, not by the row count returned from
            ' ExecuteNonQuery.
            If Err.Number <> 0 Then
                pszErrorText = "H013-63 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H013-63 " & pszSQL
                WriteDiagnostics()
            Else
                pszErrorText = "H013-66 update successful"
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
            End If
            cn.Close()
            ' With no nutrient chosen, the list times are still saved and this message replaces
            ' the success text.
            If pintH013NutrientID = 0 Then
                pszErrorText = "H013-69 please select a nutrient"
                txtMessage.Text = pszErrorText
            Else
                Dim pszStored As String = Trim(txtStoredDate.Text) & " " & Trim(txtStoredTime.Text)
                If IsDate(pszStored) Then
                Else
                    pszErrorText = "H013-72 stored should be MM/DD/YYYY and hh:mm"
                    txtMessage.Text = pszErrorText
                    Exit Sub
                End If
                ' A code that is empty or not exactly two characters after trimming is refused.
                ' For example, "" has length 0 and fails.
                If Len(Trim(pszH013StorageCode)) <> 2 Then
                    pszErrorText = "H013-75 please select a storage location"
                    txtMessage.Text = pszErrorText
                Else
                    OpenLocalDatabaseConnection()
                    If pszDatabaseStatus = "none" Then
                        Exit Sub
                    End If
                    pszSQL = "UPDATE tblShoppingListNutrients SET dt_storage = "
                    pszSQL = pszSQL & "?,cc_storage = "
                    pszSQL = pszSQL & "? "
                    pszSQL = pszSQL & "WHERE ky_shopping_list_nutrient_id = " & pintH013NutrientID
                    objCommand = New OleDb.OleDbCommand(pszSQL, cn)
                    objCommand.Parameters.Add("@Stored", OleDb.OleDbType.Date).Value = CDate(pszStored)
                    ' The code is bound as Unicode text to match the second ? placeholder, in the
                    ' same order as the SET clause.
                    objCommand.Parameters.Add("@Storage", OleDb.OleDbType.VarWChar).Value = pszH013StorageCode
                    pintH013Index = objCommand.ExecuteNonQuery()
                    If Err.Number <> 0 Then
                        pszErrorText = "H013-78 " & Err.Number & " " & Err.Description
                        WriteDiagnostics()
                        txtMessage.Text = pszErrorText
                        pszErrorText = "H013-78 " & pszSQL
                        WriteDiagnostics()
                    Else
                        pszErrorText = "H013-81 update successful"
                        WriteDiagnostics()
                        txtMessage.Text = pszErrorText
                    End If
                    cn.Close()
                    If Err.Number <> 0 Then
                        pszErrorText = "H013-84 " & Err.Number & " " & Err.Description
                        WriteDiagnostics()
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clicking the caption text does the same as clicking its picture.
    ''' </summary>
    Private Sub txtMenu_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' Clicking the caption text does the same as clicking its picture.
    ''' </summary>
    Private Sub txtUpdate_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles txtUpdate.Click
        picUpdate_Click(picUpdate, New System.EventArgs())
    End Sub
    Private Sub frmIMSH013_Closing(eventSender As System.Object, eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The Cancel flag is saved before EndTheApp runs and written back afterwards, so the
        ' form's own cancel state is whatever it was on entry.
        Dim Cancel As Boolean = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' A right-click on the form background opens frmIMSH025, passing this form's name and caption
    ''' so it knows which screen it came from.
    ''' </summary>
    Private Sub frmIMSH013_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        On Error Resume Next
        If e.Button = MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H013-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub

End Class
