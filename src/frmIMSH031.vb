' Keeps the nutrient lines of one shopping list, whose ID is read from txtShoppingListID. Each
' activation loads the NG nutrient groups into lstGroups, then FillTheList loads the list's
' current lines into the lstNutrients grid. Picking a group fills lstGroupItems with that group's
' nutrients, and picking one of those enables Add; picking a grid line copies its quantity and
' description into the edit boxes and enables Delete and Update. Parallel arrays keep the row
' order of lstGroups, lstGroupItems and lstNutrients, so a selected index maps straight to a code
' or key. Each database step opens the shared connection, runs one command and closes it, and each
' change ends by reloading the grid.
Option Explicit On
Option Strict Off

Imports System.Data.OleDb
Imports System.ComponentModel

Public Class frmIMSH031
    ''' <summary>
    ''' Shared row counter reused by every load loop; Add, Delete and Update also overwrite it with
    ''' the affected-row count, so it carries nothing from one call to the next.
    ''' </summary>
    Dim pintH031Index As Integer
    ''' <summary>
    ''' Key of the shopping-list line last picked in lstNutrients; Delete and Update act on this
    ''' key.
    ''' </summary>
    Dim pintH031NutrientID1 As Long
    ''' <summary>
    ''' Nutrient key last picked in lstGroupItems; Add inserts this key.
    ''' </summary>
    Dim pintH031NutrientID2 As Long
    ''' <summary>
    ''' Code of the group picked in lstGroups, used as the filter of the group-items query and in
    ''' its no-rows message.
    ''' </summary>
    Dim pszH031NutrientGroup As String
    ''' <summary>
    ''' Codes and descriptions in lstGroups order, filled together in Activated; the codes come back
    ''' ascending from the query's ORDER BY, which the binary search in FillTheList needs.
    ''' </summary>
    Dim arrNutrientGroupCodes() As String
    Dim arrNutrientGroupDescs() As String
    ''' <summary>
    ''' Line keys in lstNutrients row order.
    ''' </summary>
    Dim arrNutrientID1s() As Long
    ''' <summary>
    ''' Nutrient keys in lstGroupItems order.
    ''' </summary>
    Dim arrNutrientID2s() As Long

    ''' <summary>
    ''' Places the form at the top-left with the main form's size and icon; Resume Next lets a
    ''' failed property set pass without a message.
    ''' </summary>
    Private Sub frmIMSH031_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon

    End Sub
    ''' <summary>
    ''' Runs on every activation, not just the first, so the groups and the grid are rebuilt each
    ''' time the form comes back into view.
    ''' </summary>
    Private Sub frmIMSH031_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

        On Error Resume Next

        ' Each entry is written by loading pszErrorText and then calling WriteDiagnostics.
        pszErrorText = "H031-01 activated at = " & Now()
        WriteDiagnostics()
        txtMessage.Text = ""
        Me.BackColor = frmIMSH000.BackColor
        'Intialize form variables that do not change during execution
        lblGroups.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblItemDescription.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblNutrients.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblQuantity.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblShoppingList.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lstGroupItems.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstGroups.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstNutrients.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtAdd.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtDelete.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtItemDescription.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtQuantity.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtUpdate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtShoppingListDesc.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtQuantity.Text = ""
        txtItemDescription.Text = ""
        ' Add stays off until a nutrient is picked in lstGroupItems, which is emptied just below.
        picAdd.Enabled = False
        txtAdd.Enabled = False
        lstGroups.Items.Clear()
        lstGroupItems.Items.Clear()

        OpenLocalDatabaseConnection()
        ' When the shared status reads "none" the handler stops here with both lists empty and no
        ' query run.
        If pszDatabaseStatus = "none" Then Exit Sub

        ' Groups are the NG common codes in the default language, minus the 'AA' code, ordered by
        ' code value.
        pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_common_type = 'NG' "
        pszSQL = pszSQL & "AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        pszSQL = pszSQL & "ORDER BY cc_common_value"
        Dim cmdH031Common As New OleDbCommand(pszSQL, cn)
        cmdH031Common.Parameters.AddWithValue("@Language", pszDefaultLanguage)
        Dim dtrH031Common As OleDbDataReader
        dtrH031Common = cmdH031Common.ExecuteReader

        ' With Resume Next a failed ExecuteReader leaves the reader unset, so the routine must
        ' leave before reading it; the error and then the SQL text are each logged.
        If Err.Number <> 0 Then
            pszErrorText = "H031-003 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H031-003 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        If dtrH031Common.HasRows Then
            pintH031Index = 0
            Do While dtrH031Common.Read()
                lstGroups.Items.Add(Trim(dtrH031Common.Item(0).ToString))
                ' ReDim Preserve to the current index gives index+1 slots, so after 3 rows each
                ' array holds exactly 3 entries, trimming any longer array from an earlier
                ' activation; with no rows the arrays keep their old contents.
                ReDim Preserve arrNutrientGroupDescs(pintH031Index)
                arrNutrientGroupDescs(pintH031Index) = Trim(dtrH031Common.Item(0).ToString)
                ReDim Preserve arrNutrientGroupCodes(pintH031Index)
                arrNutrientGroupCodes(pintH031Index) = Trim(dtrH031Common.Item(1).ToString)
                pintH031Index = pintH031Index + 1
                ' Checked after each row; the first failure stops the loop and keeps the rows
                ' already read.
                If Err.Number <> 0 Then
                    pszErrorText = "H031-006 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H031-006 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            ' With no groups the group list stays empty, but the grid is still loaded below.
            pszErrorText = "H031-009 No NG common codes found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H031-009 " & pszSQL
            WriteDiagnostics()
            Err.Clear()
        End If
        dtrH031Common.Close()
        cn.Close()

        ' Called only after the group arrays are built, because each grid row's group name is
        ' looked up in them.
        FillTheList()

        If Err.Number <> 0 Then
            pszErrorText = "H031-012 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the lstNutrients grid and arrNutrientID1s for the list in txtShoppingListID. Delete
    ''' and Update go off first because any earlier pick no longer points at a row; txtMessage is
    ''' also cleared, so callers save their own message before calling.
    ''' </summary>
    Private Sub FillTheList()

        Dim Category(4) As String
        Dim Listing As ListViewItem
        Dim tmpInt As Integer

        On Error Resume Next

        txtMessage.Text = ""
        lstNutrients.Clear()
        txtDelete.Enabled = False
        txtUpdate.Enabled = False
        picDelete.Enabled = False
        picUpdate.Enabled = False

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub

        ' The nutrient row supplies the group code and the NU common code whose value equals the
        ' ingredient code supplies the name; the columns read are 0 group code, 1 name, 2
        ' quantity, 3 line key, 4 line description.
        pszSQL = "SELECT cc_nutrition_group,ch_common_desc,ch_quantity,"
        pszSQL = pszSQL & "ky_shopping_list_nutrient_id,ch_nutrient_desc "
        pszSQL = pszSQL & "FROM tblCommonCodes,tblNutrients,tblShoppingListNutrients "
        pszSQL = pszSQL & "WHERE ky_shopping_list_id = ? "
        pszSQL = pszSQL & "And tblNutrients.ky_nutrient_id = tblShoppingListNutrients.ky_nutrient_id "
        pszSQL = pszSQL & "And cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_type = 'NU' "
        pszSQL = pszSQL & "AND cc_common_value = cc_nutrition_ingredient "
        pszSQL = pszSQL & "ORDER BY cc_nutrition_group,ch_common_desc,ch_quantity"
        Dim cmdH031Nutrients As New OleDbCommand(pszSQL, cn)
        ' OleDb binds ? markers by position and ignores the @ names, so parameters are added in
        ' marker order: list ID, then language.
        cmdH031Nutrients.Parameters.AddWithValue("@ShoppingListID", txtShoppingListID.Text)
        cmdH031Nutrients.Parameters.AddWithValue("@Language", pszDefaultLanguage)
        Dim dtrH031Nutrients As OleDbDataReader
        dtrH031Nutrients = cmdH031Nutrients.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H031-015 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H031-015 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        ' ListView.Clear drops columns as well as items, so the four columns are added again on
        ' every fill; Description is 1 pixel wide so its text rides in SubItems(3) for the edit
        ' box without showing.
        lstNutrients.Clear()
        lstNutrients.Columns.Add("Group", 120, HorizontalAlignment.Left)
        lstNutrients.Columns.Add("Nutrients", 180, HorizontalAlignment.Left)
        lstNutrients.Columns.Add("Qty", 60, HorizontalAlignment.Left)
        lstNutrients.Columns.Add("Description", 1, HorizontalAlignment.Left)

        If dtrH031Nutrients.HasRows Then
            pintH031Index = 0
            Do While dtrH031Nutrients.Read()
                tmpInt = -1
                ' BinarySearch gives the code's position or a negative number; with codes A, B, C
                ' a row with B gets 1 and shows the description at 1, while Z gets a negative and
                ' the raw code is shown and logged.
                tmpInt = Array.BinarySearch(arrNutrientGroupCodes, Trim(dtrH031Nutrients.Item(0).ToString))
                If tmpInt < 0 Then
                    Category(0) = Trim(dtrH031Nutrients.Item(0).ToString)
                    pszErrorText = "H031-018 no type NG common code for " & dtrH031Nutrients.Item(0).ToString
                    WriteDiagnostics()
                Else
                    Category(0) = arrNutrientGroupDescs(tmpInt)
                End If
                Category(1) = Trim(dtrH031Nutrients.Item(1).ToString)
                Category(2) = Trim(dtrH031Nutrients.Item(2).ToString)
                Category(3) = Trim(dtrH031Nutrients.Item(4).ToString)
                Listing = New ListViewItem(Category)
                lstNutrients.Items.Add(Listing)
                ' Option Strict Off lets the key text convert to Long; one key per row keeps
                ' arrNutrientID1s index i on grid row i.
                ReDim Preserve arrNutrientID1s(pintH031Index)
                arrNutrientID1s(pintH031Index) = dtrH031Nutrients.Item(3).ToString
                pintH031Index = pintH031Index + 1
                If Err.Number <> 0 Then
                    pszErrorText = "H031-021 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H031-021 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            ' This text is what replaces a saved success message after Add, Delete or Update when
            ' the list comes back empty.
            pszErrorText = "H031-024 no nutrients for this shopping list " & txtShoppingListID.Text
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H031-024 " & pszSQL
            WriteDiagnostics()
        End If
        dtrH031Nutrients.Close()
        cn.Close()

        If Err.Number <> 0 Then
            pszErrorText = "H031-027 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Stores the chosen group code and reloads lstGroupItems and arrNutrientID2s with that group's
    ''' nutrients, named in the default language.
    ''' </summary>
    Private Sub lstGroups_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstGroups.SelectedIndexChanged

        On Error Resume Next

        txtMessage.Text = ""
        lstGroupItems.Items.Clear()

        ' The index holds because lstGroups and arrNutrientGroupCodes were filled row for row in
        ' Activated.
        pszH031NutrientGroup = arrNutrientGroupCodes(lstGroups.SelectedIndex)

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub

        pszSQL = "SELECT ch_common_desc,ky_nutrient_id "
        pszSQL = pszSQL & "FROM tblNutrients,tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_nutrition_group = ? "
        pszSQL = pszSQL & "AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_type = 'NU' "
        pszSQL = pszSQL & "AND cc_common_value = cc_nutrition_ingredient "
        pszSQL = pszSQL & "ORDER BY ch_common_desc"
        Dim cmdH031Items As New OleDbCommand(pszSQL, cn)
        cmdH031Items.Parameters.AddWithValue("@NutrientGroup", pszH031NutrientGroup)
        cmdH031Items.Parameters.AddWithValue("@Language", pszDefaultLanguage)
        Dim dtrH031Items As OleDbDataReader
        dtrH031Items = cmdH031Items.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H031-030 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H031-030 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        lstGroupItems.Items.Clear()
        ' Reset so arrNutrientID2s is rebuilt from slot 0 in step with the items added.
        pintH031Index = 0

        If dtrH031Items.HasRows Then
            Do While dtrH031Items.Read()
                lstGroupItems.Items.Add(dtrH031Items.Item(0).ToString)
                ReDim Preserve arrNutrientID2s(pintH031Index)
                arrNutrientID2s(pintH031Index) = dtrH031Items.Item(1).ToString
                pintH031Index = pintH031Index + 1
                If Err.Number <> 0 Then
                    pszErrorText = "H031-033 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H031-033 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            pszErrorText = "H031-036 no nutrients for this group " & pszH031NutrientGroup
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H031-036 " & pszSQL
            WriteDiagnostics()
        End If
        dtrH031Items.Close()
        cn.Close()

        If Err.Number <> 0 Then
            pszErrorText = "H031-039 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    Private Sub lstGroupItems_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstGroupItems.SelectedIndexChanged
        On Error Resume Next

        ' arrNutrientID2s has the same order as lstGroupItems. When nothing is selected,
        ' SelectedIndex is -1, and Add is disabled until an item is picked.
        If lstGroupItems.SelectedIndex < 0 Then
            picAdd.Enabled = False
            txtAdd.Enabled = False
            Exit Sub
        End If
        ' Held until Add is clicked and inserted as the new line's nutrient key.
        pintH031NutrientID2 = arrNutrientID2s(lstGroupItems.SelectedIndex)

        picAdd.Enabled = True
        txtAdd.Enabled = True

        If Err.Number <> 0 Then
            pszErrorText = "H031-042 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Loads the picked grid line into the edit boxes and ties Delete and Update to its key.
    ''' </summary>
    Private Sub lstNutrients_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstNutrients.SelectedIndexChanged
        On Error Resume Next

        ' A ListView also raises this event when a selection is removed; with nothing selected the
        ' boxes and stored key are left as they were.
        If lstNutrients.SelectedItems.Count < 1 Then Exit Sub
        ' The grid row is also the arrNutrientID1s index, because FillTheList adds both in one
        ' loop.
        pintH031NutrientID1 = arrNutrientID1s(lstNutrients.SelectedIndices(0))
        txtQuantity.Text = Trim(lstNutrients.SelectedItems(0).SubItems(2).Text)
        txtItemDescription.Text = Trim(lstNutrients.SelectedItems(0).SubItems(3).Text)

        picDelete.Enabled = True
        txtDelete.Enabled = True
        picUpdate.Enabled = True
        txtUpdate.Enabled = True

        If Err.Number <> 0 Then
            pszErrorText = "H031-045 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    ''' <summary>
    ''' Each text caption forwards to the matching picture button's handler so both act the same.
    ''' </summary>
    Private Sub txtAdd_Click(eventSender As Object, eventArgs As EventArgs) Handles txtAdd.Click
        picAdd_Click(picAdd, New System.EventArgs())
    End Sub

    Private Sub txtDelete_Click(eventSender As Object, eventArgs As EventArgs) Handles txtDelete.Click
        picDelete_Click(picDelete, New System.EventArgs())
    End Sub

    Private Sub txtMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub

    Private Sub txtPrior_Click(eventSender As Object, eventArgs As EventArgs) Handles txtPrior.Click
        picPrior_Click(picPrior, New System.EventArgs())
    End Sub

    Private Sub txtUpdate_Click(eventSender As Object, eventArgs As EventArgs) Handles txtUpdate.Click
        picUpdate_Click(picUpdate, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Checks and cleans quantity and description, inserts a line for the shopping list with the
    ''' nutrient picked in lstGroupItems, then reloads the grid.
    ''' </summary>
    Private Sub picAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picAdd.Click
        On Error Resume Next

        txtMessage.Text = ""
        If Len(Trim(txtQuantity.Text)) < 1 Then
            pszErrorText = "H031-048 quantity cannot be blank"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        ' CleanTheString works on the shared pszCleanString, so the text goes in there and is read
        ' back; the cleaned value returns to the box, whose trimmed text is what gets inserted.
        pszCleanString = Trim(txtQuantity.Text)
        CleanTheString()
        txtQuantity.Text = pszCleanString

        ' Checked only after the quantity has passed and been cleaned, so a blank description
        ' stops the add with the quantity box already rewritten.
        If Len(Trim(txtItemDescription.Text)) < 1 Then
            pszErrorText = "H031-051 item description cannot be blank"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        pszCleanString = Trim(txtItemDescription.Text)
        CleanTheString()
        txtItemDescription.Text = pszCleanString

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub

        pszSQL = "INSERT INTO tblShoppingListNutrients(ky_shopping_list_id,"
        pszSQL = pszSQL & "ch_quantity,ky_nutrient_id,dt_storage,cc_storage,"
        pszSQL = pszSQL & "dt_prepared,cc_prepared,dt_cooked,cc_cooking,"
        pszSQL = pszSQL & "ch_cooking_notes,int_cooking_duration,dt_consumed,"
        pszSQL = pszSQL & "int_consumed_duration,ch_nutrient_desc) VALUES ("
        pszSQL = pszSQL & "?,?,"
        ' The Long nutrient key is joined into the SQL text; the #12/31/9999# dates, 'NO' codes,
        ' blank notes and zero durations fill the storage, preparation, cooking and consumption
        ' columns of a new line.
        pszSQL = pszSQL & pintH031NutrientID2 & ",#12/31/9999#,'NO',#12/31/9999#,"
        pszSQL = pszSQL & "'NO',#12/31/9999#,'NO',' ',0,#12/31/9999#,0,"
        pszSQL = pszSQL & "?)"
        Dim cmdH031Add As New OleDbCommand(pszSQL, cn)
        ' Added in marker order: list ID, quantity, description.
        cmdH031Add.Parameters.AddWithValue("@ShoppingListID", txtShoppingListID.Text)
        cmdH031Add.Parameters.AddWithValue("@Quantity", Trim(txtQuantity.Text))
        cmdH031Add.Parameters.AddWithValue("@NutrientDesc", Trim(txtItemDescription.Text))
        pintH031Index = cmdH031Add.ExecuteNonQuery()

        If Err.Number <> 0 Then
            pszErrorText = "H031-054 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H031-054 " & pszSQL
            WriteDiagnostics()
        Else
            txtMessage.Text = "H031-057 add successful"
        End If

        cn.Close()

        ' Add goes off after every attempt, success or not, so another add needs a fresh pick in
        ' lstGroupItems.
        picAdd.Enabled = False
        txtAdd.Enabled = False

        ' FillTheList empties txtMessage, so the result is saved and shown again only if the
        ' reload sets no message; after a good add on a list that loads normally the box ends with
        ' H031-057.
        Dim pszH031Message As String = txtMessage.Text
        FillTheList()
        If txtMessage.Text = "" Then txtMessage.Text = pszH031Message
    End Sub

    ''' <summary>
    ''' Removes the line last picked in lstNutrients, without a prompt, then reloads the grid; the
    ''' button is only on after a pick, since FillTheList turns it off.
    ''' </summary>
    Private Sub picDelete_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles picDelete.Click

        On Error Resume Next

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub

        pszSQL = "DELETE FROM tblShoppingListNutrients WHERE ky_shopping_list_nutrient_id = "
        ' The Long key is joined into the SQL text as a number.
        pszSQL = pszSQL & pintH031NutrientID1
        Dim cmdH031Delete As New OleDbCommand(pszSQL, cn)
        pintH031Index = cmdH031Delete.ExecuteNonQuery

        If Err.Number <> 0 Then
            pszErrorText = "H031-060 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H031-060 " & pszSQL
            WriteDiagnostics()
        Else
            txtMessage.Text = "H031-063 delete successful"
        End If

        cn.Close()

        Dim pszH031Message As String = txtMessage.Text
        FillTheList()
        If txtMessage.Text = "" Then txtMessage.Text = pszH031Message
    End Sub

    ''' <summary>
    ''' Hides rather than closes, so the Closing handler and its EndTheApp call do not run.
    ''' </summary>
    Private Sub picMenu_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        Me.Hide()
        frmIMSH000.Show()
    End Sub

    ''' <summary>
    ''' Returns to frmIMSH001 the same way, keeping this form alive but hidden.
    ''' </summary>
    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
        Me.Hide()
        frmIMSH001.Show()
    End Sub

    ''' <summary>
    ''' Same checks and cleaning as Add, then rewrites quantity and description of the line keyed by
    ''' pintH031NutrientID1; the reload turns Delete and Update off again until a new pick.
    ''' </summary>
    Private Sub picUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picUpdate.Click
        On Error Resume Next

        txtMessage.Text = ""
        If Len(Trim(txtQuantity.Text)) < 1 Then
            pszErrorText = "H031-066 quantity cannot be blank"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        pszCleanString = Trim(txtQuantity.Text)
        CleanTheString()
        txtQuantity.Text = pszCleanString

        If Len(Trim(txtItemDescription.Text)) < 1 Then
            pszErrorText = "H031-069 item description cannot be blank"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        pszCleanString = Trim(txtItemDescription.Text)
        CleanTheString()
        txtItemDescription.Text = pszCleanString

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub

        ' Quantity and description bind to the two markers in that order; the line key is joined
        ' in as a number.
        pszSQL = "UPDATE tblShoppingListNutrients SET ch_quantity = ?"
        pszSQL = pszSQL & ",ch_nutrient_desc = ? "
        pszSQL = pszSQL & "WHERE ky_shopping_list_nutrient_id = " & pintH031NutrientID1
        Dim cmdH031Update As New OleDbCommand(pszSQL, cn)
        cmdH031Update.Parameters.AddWithValue("@Quantity", Trim(txtQuantity.Text))
        cmdH031Update.Parameters.AddWithValue("@NutrientDesc", Trim(txtItemDescription.Text))
        pintH031Index = cmdH031Update.ExecuteNonQuery
        If Err.Number <> 0 Then
            pszErrorText = "H031-072 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H031-072 " & pszSQL
            WriteDiagnostics()
        Else
            txtMessage.Text = "H031-075 update successful"
        End If

        cn.Close()

        Dim pszH031Message As String = txtMessage.Text
        FillTheList()
        If txtMessage.Text = "" Then txtMessage.Text = pszH031Message
    End Sub

    ''' <summary>
    ''' Calls EndTheApp on any close of this form; Cancel is read before and written back after, so
    ''' the close goes on or stops as it stood before the call.
    ''' </summary>
    Private Sub frmIMSH031_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim Cancel As Boolean = eventArgs.Cancel
        Call EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' A right click opens frmIMSH025 with this form's name and caption in its txtFrom box.
    ''' </summary>
    Private Sub frmIMSH031_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        On Error Resume Next
        If e.Button = MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H031-096 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub
End Class
