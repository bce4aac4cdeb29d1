' Lists the logged-in user's shopping-list nutrients that are cooked but not yet consumed, and
' lets the user record when one was consumed and for how long. Each activation reloads two sorted
' code tables, for nutrition groups and nutrients, into parallel arrays. It then queries the list
' rows and turns their codes into descriptions by binary search. Selecting a row reads its stored
' consumed time and duration into the edit boxes through a parallel ID array, and Update writes
' them back and rebuilds the list.
Option Strict Off
Option Explicit On
Public Class frmIMSH016

    ''' <summary>
    ''' Scratch value shared by several methods: it holds a BinarySearch result while the list
    ''' fills, the row counter while the code arrays load, and the rows-affected count after the
    ''' update. No value carries over between methods.
    ''' </summary>
    Private pintH016Index As Integer
    ''' <summary>
    ''' Key (ky_shopping_list_nutrient_id) of the row chosen in lstNutrients, where 0 means none
    ''' chosen. Activated sets it to 0 and picUpdate_Click rejects that value. It is left unchanged
    ''' when the selection is cleared or the list is refilled.
    ''' </summary>
    Private pintH016NutrientID As Long
    ''' <summary>
    ''' Parallel to the rows of lstNutrients: row i came from the record whose key is
    ''' arrNutrientIDs(i), and the array grows one slot per row as the list fills.
    ''' </summary>
    Private arrNutrientIDs() As Long
    ''' <summary>
    ''' Nutrition group codes in ascending order, with arrGroupDescs holding the matching
    ''' description at the same index; that order is what lets Array.BinarySearch find a code.
    ''' </summary>
    Private arrGroupCodes() As String
    Private arrGroupDescs() As String
    ''' <summary>
    ''' Same pairing for nutrient codes and their descriptions in arrNutrientDescs, also in
    ''' ascending code order.
    ''' </summary>
    Private arrNutrientCodes() As String
    Private arrNutrientDescs() As String

    ''' <summary>
    ''' Places the form at the top-left corner with the same size and icon as frmIMSH000, so
    ''' switching between the two looks like one window.
    ''' </summary>
    Private Sub frmIMSH016_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon
    End Sub

    ''' <summary>
    ''' Runs on every activation, including each return from the menu, so the code tables and list
    ''' are reloaded and any earlier selection is dropped. The arrays must be filled before the
    ''' list, because the list uses them to translate codes into descriptions.
    ''' </summary>
    Private Sub frmIMSH016_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        On Error Resume Next
        pszErrorText = "H016-01 activated at = " & Now
        Call WriteDiagnostics()
        txtMessage.Text = ""
        Me.BackColor = frmIMSH000.BackColor
        ' Colours come from shared RGB values: labels get the label colour, input fields the
        ' enabled colour, and the message box the disabled colour.
        lblConsumed.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblDuration.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lstNutrients.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtConsumeDate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtConsumeTime.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtDuration.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtUpdate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        lstNutrients.Clear()
        txtConsumeDate.Text = ""
        txtConsumeTime.Text = ""
        txtDuration.Text = ""
        ' Zero marks that nothing is selected, so Update refuses to run until a row is picked.
        pintH016NutrientID = 0
        Call FillTheNutrientArrays()
        Call FillTheNutrientsList()
        ' Under On Error Resume Next, an error from either fill routine is logged here only if
        ' that routine left Err set.
        If Err.Number <> 0 Then
            pszErrorText = "H016-03 " & CStr(Err.Number) & " " & Err.Description
            Call WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds lstNutrients from the database and rebuilds arrNutrientIDs in step with it, one
    ''' array slot per list row. It returns early with an empty list when no connection can be
    ''' opened or the query fails.
    ''' </summary>
    Private Sub FillTheNutrientsList()
        Dim strWork As String
        Dim intCount As Integer
        Dim objCommand As OleDb.OleDbCommand
        Dim objReader As OleDb.OleDbDataReader
        Dim astrListItems(4) As String
        On Error Resume Next
        txtMessage.Text = ""
        ' ListView.Clear removes the columns as well as the items, which is why the four columns
        ' are added again below on every fill.
        lstNutrients.Clear()
        Call OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        pszSQL = "SELECT ch_common_desc,dt_cooked,cc_nutrition_group, "
        pszSQL = pszSQL & "cc_nutrition_ingredient,ky_shopping_list_nutrient_id "
        pszSQL = pszSQL & "FROM tblShoppingLists,tblNutrients,"
        pszSQL = pszSQL & "tblShoppingListNutrients,tblCommonCodes "
        ' The user ID is concatenated into the query text; only the language is passed as a
        ' parameter.
        pszSQL = pszSQL & "WHERE ky_user_id = " & pintLoggedUserID & " "
        ' An item counts as cooked but not yet eaten when dt_cooked is at or before the current
        ' time and dt_consumed is after it. The date literals are built from Now in month/day/year form.
        pszSQL = pszSQL & "AND dt_cooked <= #" & DateLiteral(Now) & "# "
        pszSQL = pszSQL & "AND dt_consumed > #" & DateLiteral(Now) & "# "
        pszSQL = pszSQL & "AND cc_common_type = 'NC' "
        pszSQL = pszSQL & "AND cc_language = ? "
        ' The NC common codes hold the cooking method descriptions; matching cc_common_value to
        ' cc_cooking puts that description in the Method column.
        pszSQL = pszSQL & "AND cc_common_value = cc_cooking "
        pszSQL = pszSQL & "AND tblShoppingLists.ky_shopping_list_id = "
        pszSQL = pszSQL & "tblShoppingListNutrients.ky_shopping_list_id "
        pszSQL = pszSQL & "AND tblNutrients.ky_nutrient_id = "
        pszSQL = pszSQL & "tblShoppingListNutrients.ky_nutrient_id "
        ' Rows come back by dt_storage and then ingredient, and that order fixes both the list
        ' order and the index of each key in arrNutrientIDs.
        pszSQL = pszSQL & "ORDER BY dt_storage,cc_nutrition_ingredient"
        lstNutrients.Columns.Add("Method", 150, HorizontalAlignment.Left)
        lstNutrients.Columns.Add("Cooked", 220, System.Windows.Forms.HorizontalAlignment.Left)
        lstNutrients.Columns.Add("Group", 150, System.Windows.Forms.HorizontalAlignment.Left)
        lstNutrients.Columns.Add("Nutrient", 160, System.Windows.Forms.HorizontalAlignment.Left)
        objCommand = New OleDb.OleDbCommand(pszSQL, cn)
        ' OleDb binds parameters by position, so this value fills the single ? in the query
        ' whatever name is given here.
        objCommand.Parameters.AddWithValue("@cc_language", pszDefaultLanguage)
        objReader = objCommand.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H016-06 " & CStr(Err.Number) & " " & Err.Description
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H016-06 " & pszSQL
            Call WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        intCount = 0
        ' An empty result is not an error; it is reported as H016-18 in the message box so the
        ' user sees why the list is empty.
        If objReader.HasRows Then
            Do While objReader.Read
                astrListItems(0) = Trim(CStr(objReader.Item(0).ToString))
                ' The value is turned into text and back into a date, then shown as short date and
                ' short time joined by a space, both in the current culture's formats.
                strWork = CStr(FormatDateTime(CDate(objReader.Item(1).ToString), DateFormat.ShortDate)) & " "
                strWork += CStr(FormatDateTime(CDate(objReader.Item(1).ToString), DateFormat.ShortTime))
                astrListItems(1) = strWork
                ' A negative result means the code is not in arrGroupCodes. In that case the raw
                ' code is shown instead of a description and a diagnostic is written, so the row
                ' is still listed.
                pintH016Index = Array.BinarySearch(arrGroupCodes, Trim(CStr(objReader.Item(2).ToString)))
                If pintH016Index < 0 Then
                    astrListItems(2) = Trim(CStr(objReader.Item(2).ToString))
                    pszErrorText = "H016-09 no type NG common code For " + CStr(objReader.Item(2).ToString)
                    Call WriteDiagnostics()
                Else
                    astrListItems(2) = arrGroupDescs(pintH016Index)
                End If
                ' Same lookup for the nutrient code against arrNutrientCodes, with the same
                ' raw-code fallback.
                pintH016Index = Array.BinarySearch(arrNutrientCodes, Trim(CStr(objReader.Item(3).ToString)))
                If pintH016Index < 0 Then
                    astrListItems(3) = Trim(CStr(objReader.Item(3).ToString))
                    pszErrorText = "H016-12 no type NU common code For " + CStr(objReader.Item(3).ToString)
                    Call WriteDiagnostics()
                Else
                    astrListItems(3) = arrNutrientDescs(pintH016Index)
                End If
                Dim objListItem As System.Windows.Forms.ListViewItem
                objListItem = New ListViewItem(astrListItems)
                lstNutrients.Items.Add(objListItem)
                ' The key is stored at the same index as the list row just added, which is how the
                ' selection handler finds the record for a row.
                ReDim Preserve arrNutrientIDs(intCount)
                arrNutrientIDs(intCount) = CLng(objReader.Item(4).ToString)
                intCount = intCount + 1
                ' Any error raised while building this row stops the loop, leaving only the rows
                ' read before it in the list.
                If Err.Number <> 0 Then
                    pszErrorText = "H016-15 " & CStr(Err.Number) & " " & Err.Description
                    Call WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H016-15 " + pszSQL
                    Call WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            pszErrorText = "H016-18 no cooked but unconsumed nutrients for this user " & pintLoggedUserID
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H016-18 " + pszSQL
            Call WriteDiagnostics()
        End If
        objReader.Close()
        cn.Close()
        If Err.Number <> 0 Then
            pszErrorText = "H016-21 " + CStr(Err.Number) + " " + Err.Description
            Call WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Loads the consumed date, time and duration of the chosen row into the edit boxes. The event
    ''' also fires when the selection is cleared; the handler then exits at once and the previous
    ''' key stays in pintH016NutrientID.
    ''' </summary>
    Private Sub lstNutrients_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstNutrients.SelectedIndexChanged
        On Error Resume Next
        txtMessage.Text = ""
        If lstNutrients.SelectedItems.Count < 1 Then
            Exit Sub
        End If
        ' The first selected index is the list row number, which maps to the key at the same index
        ' in arrNutrientIDs.
        pintH016NutrientID = arrNutrientIDs(lstNutrients.SelectedIndices(0))
        txtConsumeDate.Text = ""
        txtConsumeTime.Text = ""
        txtDuration.Text = ""
        Call OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        pszSQL = "SELECT dt_consumed,int_consumed_duration "
        pszSQL = pszSQL & "FROM tblShoppingListNutrients "
        pszSQL = pszSQL & "WHERE ky_shopping_list_nutrient_id = " & pintH016NutrientID & " "
        Dim objCommand As OleDb.OleDbCommand
        objCommand = New OleDb.OleDbCommand(pszSQL, cn)
        Dim objReader As OleDb.OleDbDataReader
        objReader = objCommand.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H016-36 " & CStr(Err.Number) & " " & Err.Description
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H016-36 " & pszSQL
            Call WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If objReader.HasRows Then
            objReader.Read()
            ' dt_consumed is split into separate date and time boxes, and Update joins them back
            ' together with a space.
            txtConsumeDate.Text = CStr(FormatDateTime(CDate(objReader.Item(0).ToString), DateFormat.ShortDate))
            txtConsumeTime.Text = CStr(FormatDateTime(CDate(objReader.Item(0).ToString), DateFormat.ShortTime))
            txtDuration.Text = Trim(CStr(objReader.Item(1).ToString))
        Else
            pszErrorText = "H016-39 shopping list nutrient not found for ID  = " & pintH016NutrientID
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H016-39 " & pszSQL
            Call WriteDiagnostics()
        End If
        objReader.Close()
        cn.Close()
        If Err.Number <> 0 Then
            pszErrorText = "H016-42 " & CStr(Err.Number) & " " & Err.Description
            Call WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Hides this form rather than closing it, so Activated runs again and reloads everything when
    ''' the form is next shown.
    ''' </summary>
    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        Me.Hide()
        frmIMSH000.Show()
    End Sub

    ''' <summary>
    ''' Validates the edit boxes, writes dt_consumed and int_consumed_duration for the selected key,
    ''' then refills the list. Each validation failure shows its message and stops before any
    ''' database work.
    ''' </summary>
    Private Sub picUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picUpdate.Click
        Dim strCookedDateTime As String
        On Error Resume Next
        txtMessage.Text = ""
        If pintH016NutrientID = 0 Then
            pszErrorText = "H016-48 please select a nutrient"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        ' The two boxes are joined with a space and must parse as one date and time; the same
        ' joined string is converted again for the parameter.
        strCookedDateTime = Trim(txtConsumeDate.Text) & " " & Trim(txtConsumeTime.Text)
        If Not IsDate(strCookedDateTime) Then
            pszErrorText = "H016-51 cooked date and time should be MM/DD/YYYY and hh:mm"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        ' IsNumeric accepts decimals and CInt rounds them, so "0.6" becomes 1 and passes, while
        ' "0.4" becomes 0 and is rejected. A non-numeric entry gets the H016-57 message.
        If IsNumeric(txtDuration.Text) Then
            If CInt(txtDuration.Text) < 1 Then
                pszErrorText = "H016-54 consume time duration must be >= 1 minute"
                txtMessage.Text = pszErrorText
                Exit Sub
            End If
        Else
            pszErrorText = "H016-57 consumed date and time should be MM/DD/YYYY and hh:mm"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        Call OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        pszSQL = "UPDATE tblShoppingListNutrients SET dt_consumed = ?"
        ' The duration is rounded to a whole number by CInt and concatenated into the text; only
        ' the consumed date goes in as a parameter, bound by position to the ?.
        pszSQL = pszSQL & ",int_consumed_duration = " & CStr(CInt(txtDuration.Text)) & " "
        pszSQL = pszSQL & "WHERE ky_shopping_list_nutrient_id = " & pintH016NutrientID
        Dim objCommand As OleDb.OleDbCommand
        objCommand = New OleDb.OleDbCommand(pszSQL, cn)
        objCommand.Parameters.AddWithValue("@dt_consumed", CDate(strCookedDateTime))
        ' The affected-row count is stored but not examined; only Err decides between the failure
        ' and success messages.
        pintH016Index = objCommand.ExecuteNonQuery
        If Err.Number <> 0 Then
            pszErrorText = "H016-60 " & CStr(Err.Number) & " " & Err.Description
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H016-60 " + pszSQL
            Call WriteDiagnostics()
        Else
            pszErrorText = "H016-63 update successful"
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
        End If
        cn.Close()
        ' FillTheNutrientsList clears txtMessage first, so the update result is saved here and
        ' restored unless the refill writes a message of its own. If the new consumed time is now
        ' or earlier, the row no longer meets the list's filter and drops out.
        Dim pszH016Message As String = txtMessage.Text
        ' pintH016NutrientID is not reset by the refill, so a second Update without a new
        ' selection writes to the same record.
        Call FillTheNutrientsList()
        If txtMessage.Text = "" Then txtMessage.Text = pszH016Message
        If Err.Number <> 0 Then
            pszErrorText = "H016-66 " & CStr(Err.Number) & " " & Err.Description
            Call WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Loads the NG group and NU nutrient common codes for the default language into the two pairs
    ''' of parallel arrays, each in ascending code order. Both queries share one connection, opened
    ''' at the start and closed at the end.
    ''' </summary>
    Private Sub FillTheNutrientArrays()
        On Error Resume Next
        txtMessage.Text = ""
        Call OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_common_type = 'NG' "
        pszSQL = pszSQL & "AND cc_language = ? "
        ' Code AA is left out of the lookup tables, so a list row carrying AA shows its raw code
        ' and logs a diagnostic.
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        ' Ascending order is required by the Array.BinarySearch calls in FillTheNutrientsList.
        pszSQL = pszSQL & "ORDER BY cc_common_value"
        Dim objCommand As OleDb.OleDbCommand
        objCommand = New OleDb.OleDbCommand(pszSQL, cn)
        objCommand.Parameters.AddWithValue("@cc_language", pszDefaultLanguage)
        Dim objReader As OleDb.OleDbDataReader
        objReader = objCommand.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H016-69 " & CStr(Err.Number) & " " & Err.Description
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H016-69 " & pszSQL
            Call WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If objReader.HasRows Then
            pintH016Index = 0
            Do While objReader.Read
                ' Both arrays grow by one element per row and are filled at the same index, which
                ' keeps each description paired with its code.
                ReDim Preserve arrGroupDescs(pintH016Index)
                arrGroupDescs(pintH016Index) = Trim(CStr(objReader.Item(0).ToString))
                ReDim Preserve arrGroupCodes(pintH016Index)
                arrGroupCodes(pintH016Index) = Trim(CStr(objReader.Item(1).ToString))
                pintH016Index = pintH016Index + 1
                If Err.Number <> 0 Then
                    pszErrorText = "H016-72 " + CStr(Err.Number) + " " & Err.Description
                    Call WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H016-72 " + pszSQL
                    Call WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            pszErrorText = "H016-75 No NG common codes found "
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H016-75 " + pszSQL
            Call WriteDiagnostics()
            ' Err is reset so that no earlier error is taken as a failure of the NU query that
            ' follows.
            Err.Clear()
        End If
        objReader.Close()
        ' The first reader is closed above because the same connection must run this second query.
        pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_common_type = 'NU' "
        pszSQL = pszSQL & "AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        pszSQL = pszSQL & "ORDER BY cc_common_value"
        objCommand = New OleDb.OleDbCommand(pszSQL, cn)
        objCommand.Parameters.AddWithValue("@cc_language", pszDefaultLanguage)
        objReader = objCommand.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H016-78 " + CStr(Err.Number) + " " & Err.Description
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H016-78 " & pszSQL
            Call WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If objReader.HasRows Then
            pintH016Index = 0
            Do While objReader.Read
                ReDim Preserve arrNutrientDescs(pintH016Index)
                arrNutrientDescs(pintH016Index) = Trim(CStr(objReader.Item(0).ToString))
                ReDim Preserve arrNutrientCodes(pintH016Index)
                arrNutrientCodes(pintH016Index) = Trim(CStr(objReader.Item(1).ToString))
                pintH016Index = pintH016Index + 1
                If Err.Number <> 0 Then
                    pszErrorText = "H016-81 " + CStr(Err.Number) + " " + Err.Description
                    Call WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H016-81 " + pszSQL
                    Call WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            pszErrorText = "H016-84 No NU common codes found "
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H016-84 " + pszSQL
            Call WriteDiagnostics()
            Err.Clear()
        End If
        objReader.Close()
        cn.Close()
        If Err.Number <> 0 Then
            pszErrorText = "H016-87 " + CStr(Err.Number) + " " + Err.Description
            Call WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Clicking the caption text runs the same handler as clicking the picture beside it; txtUpdate
    ''' below does the same for Update.
    ''' </summary>
    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub
    Private Sub txtUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUpdate.Click
        picUpdate_Click(picUpdate, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Closing this form ends the whole application through EndTheApp. Cancel is copied into a
    ''' Short before the call and written back afterwards (True becomes -1 and then True again), so
    ''' the close goes ahead with the Cancel value it already had.
    ''' </summary>
    Private Sub frmIMSH016_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim Cancel As Short = eventArgs.Cancel
        Call EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' A right-click on the form background opens frmIMSH025 and passes this form's name and
    ''' caption in its txtFrom box.
    ''' </summary>
    Private Sub frmIMSH016_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
        On Error Resume Next
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H016-96 " & CStr(Err.Number) & " " & Err.Description
                Call WriteDiagnostics()
            End If
        End If
    End Sub
End Class
