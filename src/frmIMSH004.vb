' Lets the user drill down from a nutrient group, to a nutrient in that group, to one of the
' logged-in user's shopping lists that contains that nutrient, and then hands that list's ID to
' frmIMSH003. Activating the form loads the groups, choosing a group loads its nutrients, choosing
' a nutrient loads the matching shopping lists, and clicking a list enables the update controls.
' Each list box has a private array beside it that holds the key for each row, read back through
' SelectedIndex, so items and keys must be added in the same order. Each query opens the shared
' connection cn through OpenLocalDatabaseConnection. Errors are caught with On Error Resume Next
' and Err.Number checks and logged through pszErrorText and WriteDiagnostics.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Public Class frmIMSH004
    ''' <summary>
    ''' Row counter shared by all three loaders; each loader resets it to 0 before filling its
    ''' array.
    ''' </summary>
    Private pintH004Index As Integer
    ''' <summary>
    ''' Key taken from arrNutrientIDs for the chosen nutrient; a value of 0 is treated as no
    ''' nutrient.
    ''' </summary>
    Private pintH004NutrientID As Long              'nutrient selected
    Private pintH004ShoppingListID As Long          'shopping list selected
    Private pszH004NutrientGroup As String          'nutrient group selected
    ''' <summary>
    ''' Element i holds the group code for lstGroups item i, grown one element per row as rows are
    ''' read.
    ''' </summary>
    Private arrNutrientGroupCodes() As String       'array of nutrient group codes
    ''' <summary>
    ''' Element i holds the nutrient key for lstGroupItems item i.
    ''' </summary>
    Private arrNutrientIDs() As Long                'array of nutrient IDs
    ''' <summary>
    ''' Element i holds the shopping list key for lstShoppingLists item i.
    ''' </summary>
    Private arrShoppingListIDs() As Long            'array of shopping list IDs
    Private Sub frmIMSH004_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' Load procedure.
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        ' Placed at the top-left and given the main form's size and icon, so moving between forms
        ' looks like one window.
        Me.Top = 0
        Me.Left = 0
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon
    End Sub
    ''' <summary>
    ''' Runs each time the form comes to the front, not only once, so every return here reloads the
    ''' groups and discards earlier selections.
    ''' </summary>
    Private Sub frmIMSH004_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        Dim cmdDataCommand As OleDbCommand      'SQL statement
        Dim dtrDataReader As OleDbDataReader
        pszErrorText = "H004-01 activated at = " & Now
        WriteDiagnostics()
        txtMessage.Text = ""
        'set screen and label colors to those saved for the user
        Me.BackColor = frmIMSH000.BackColor
        lblGroups.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblNutrients.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblShoppingLists.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lstGroupItems.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstGroups.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstShoppingLists.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtUpdate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        ' The update controls stay disabled until a shopping list has been clicked and its ID
        ' read.
        picUpdate.Enabled = False
        txtUpdate.Enabled = False
        ' All three lists are emptied so a reload does not append duplicates of the previous rows.
        lstGroups.Items.Clear()
        lstGroupItems.Items.Clear()
        lstShoppingLists.Items.Clear()
        'load the nutrient groups and their codes
        OpenLocalDatabaseConnection()
        ' If no connection could be opened, the form is left with empty lists.
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        ' Reads the nutrient group common codes (type NG) in the user's language, leaving out the
        ' code 'AA' and ordered by code; column 0 is shown and column 1 is stored.
        pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_common_type = 'NG' "
        pszSQL = pszSQL & "AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        pszSQL = pszSQL & "ORDER BY cc_common_value"
        cmdDataCommand = New OleDbCommand(pszSQL, cn)
        ' OleDb placeholders are positional, so parameters bind in the order they are added.
        cmdDataCommand.Parameters.AddWithValue("?", pszDefaultLanguage)
        dtrDataReader = cmdDataCommand.ExecuteReader()
        ' Because errors resume, a failed ExecuteReader leaves its error in Err; this check skips
        ' reading, logs the error and then the SQL, and closes the connection.
        If Err.Number <> 0 Then
            pszErrorText = "H004-003 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H004-003 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If dtrDataReader.HasRows Then
            pintH004Index = 0
            While (dtrDataReader.Read())
                lstGroups.Items.Add(Trim(dtrDataReader(0).ToString))
                ' ReDim Preserve grows the array to the current index and keeps earlier codes; on
                ' the third row the index is 2, the bounds become 0 to 2, and the code goes in
                ' element 2.
                ReDim Preserve arrNutrientGroupCodes(pintH004Index)
                arrNutrientGroupCodes(pintH004Index) = Trim(dtrDataReader(1).ToString)
                pintH004Index = pintH004Index + 1
                ' The first failed row stops the loop; rows already added stay in the list.
                If Err.Number <> 0 Then
                    pszErrorText = "H004-006 " & CStr(Err.Number) & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H004-006 " & pszSQL
                    WriteDiagnostics()
                    Exit While
                End If
            End While
        Else
            pszErrorText = "H004-009 No NG common codes found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H004-009 " & pszSQL
            WriteDiagnostics()
            ' Clears any pending error so the check after closing reports only errors raised while
            ' closing.
            Err.Clear()
        End If
        dtrDataReader.Close()
        cn.Close()
        ' Catches failures from closing the reader or connection; these are logged but not shown.
        If Err.Number <> 0 Then
            pszErrorText = "H004-012 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    Private Sub lstGroups_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstGroups.SelectedIndexChanged
        On Error Resume Next
        Dim cmdDataCommand As OleDbCommand      'SQL statement
        Dim dtrDataReader As OleDbDataReader
        txtMessage.Text = ""
        lstGroupItems.Items.Clear()
        'get the nutrient group represented by the selected code
        pszH004NutrientGroup = arrNutrientGroupCodes(lstGroups.SelectedIndex())
        'now bring back the keys of those nutrients associated with the selected nutrient group
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        ' Joins nutrients with common codes of type NU whose value equals the nutrient's
        ' ingredient code, for the chosen group and language, so each nutrient is listed by its
        ' description.
        pszSQL = "SELECT ch_common_desc,ky_nutrient_id "
        pszSQL = pszSQL & "FROM tblNutrients,tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_nutrition_group = ? "
        pszSQL = pszSQL & "AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_type = " & "'" & "NU" & "' "
        pszSQL = pszSQL & "AND cc_common_value = cc_nutrition_ingredient "
        pszSQL = pszSQL & "ORDER BY ch_common_desc"
        cmdDataCommand = New OleDbCommand(pszSQL, cn)
        ' Group first, then language, matching the order of the two placeholders.
        cmdDataCommand.Parameters.AddWithValue("?", pszH004NutrientGroup)
        cmdDataCommand.Parameters.AddWithValue("?", pszDefaultLanguage)
        dtrDataReader = cmdDataCommand.ExecuteReader()
        If Err.Number <> 0 Then
            pszErrorText = "H004-015 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H004-015 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        'populate
        lstGroupItems.Items.Clear()
        ' Reset before testing HasRows so a new fill starts again at element 0.
        pintH004Index = 0
        If dtrDataReader.HasRows Then
            While (dtrDataReader.Read())
                lstGroupItems.Items.Add(dtrDataReader(0).ToString)
                ReDim Preserve arrNutrientIDs(pintH004Index)
                ' The key arrives as text and is converted to Long implicitly, which Option Strict
                ' Off allows.
                arrNutrientIDs(pintH004Index) = dtrDataReader(1).ToString
                pintH004Index = pintH004Index + 1
                If Err.Number <> 0 Then
                    pszErrorText = "H004-018 " & CStr(Err.Number) & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H004-018 " & pszSQL
                    WriteDiagnostics()
                    Exit While
                End If
            End While
        Else
            pszErrorText = "H004-021 no nutrients for this group " & pszH004NutrientGroup
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H004-021 " & pszSQL
            WriteDiagnostics()
        End If
        dtrDataReader.Close()
        cn.Close()
        If Err.Number <> 0 Then
            pszErrorText = "H004-024 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    Private Sub lstGroupItems_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstGroupItems.SelectedIndexChanged
        On Error Resume Next
        Dim cmdDataCommand As OleDbCommand      'SQL statement
        Dim dtrDataReader As OleDbDataReader
        ' SelectedIndex is -1 when nothing is selected, for example after the list is cleared, so
        ' there is no key to read.
        If lstGroupItems.SelectedIndex() < 0 Then
            Exit Sub
        End If
        pintH004NutrientID = arrNutrientIDs(lstGroupItems.SelectedIndex())
        ' A zero key is reported and the handler leaves before the shopping lists are touched.
        If pintH004NutrientID = 0 Then
            pszErrorText = "H004-026 no nutrients for this group " & pszH004NutrientGroup
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        txtMessage.Text = ""
        ' Any previous shopping list choice no longer applies, so the lists are emptied and
        ' updating is disabled again.
        lstShoppingLists.Items.Clear()
        picUpdate.Enabled = False
        txtUpdate.Enabled = False
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        ' Finds the logged-in user's shopping lists that contain the chosen nutrient by joining
        ' the two tables on the list ID; the ID column is aliased because both tables have it.
        pszSQL = "SELECT ch_shopping_list_desc,tblShoppingLists.ky_shopping_list_id AS ID "
        pszSQL = pszSQL & "FROM tblShoppingLists,tblShoppingListNutrients "
        pszSQL = pszSQL & "WHERE tblShoppingLists.ky_shopping_list_id = "
        pszSQL = pszSQL & "tblShoppingListNutrients.ky_shopping_list_id "
        pszSQL = pszSQL & "AND ky_user_id = ? "
        pszSQL = pszSQL & "AND ky_nutrient_id = ? "
        pszSQL = pszSQL & "ORDER BY ch_shopping_list_desc"
        cmdDataCommand = New OleDbCommand(pszSQL, cn)
        ' User ID, then nutrient ID, matching the order of the placeholders.
        cmdDataCommand.Parameters.AddWithValue("?", pintLoggedUserID)
        cmdDataCommand.Parameters.AddWithValue("?", pintH004NutrientID)
        dtrDataReader = cmdDataCommand.ExecuteReader()
        If Err.Number <> 0 Then
            pszErrorText = "H004-027 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H004-027 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If dtrDataReader.HasRows Then
            pintH004Index = 0
            While (dtrDataReader.Read())
                lstShoppingLists.Items.Add(Trim(dtrDataReader(0).ToString))
                ReDim Preserve arrShoppingListIDs(pintH004Index)
                arrShoppingListIDs(pintH004Index) = dtrDataReader(1).ToString
                pintH004Index = pintH004Index + 1
                If Err.Number <> 0 Then
                    pszErrorText = "H004-030 " & CStr(Err.Number) & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H004-030 " & pszSQL
                    WriteDiagnostics()
                    Exit While
                End If
            End While
        Else
            pszErrorText = "H004-033 no shopping lists for this nutrient " & pintH004NutrientID
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H004-033 " & pszSQL
            WriteDiagnostics()
        End If
        dtrDataReader.Close()
        cn.Close()
        If Err.Number <> 0 Then
            pszErrorText = "H004-036 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    ''' <summary>
    ''' Wired to Click rather than SelectedIndexChanged, so it runs on each mouse click on the list.
    ''' </summary>
    Private Sub lstShoppingLists_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstShoppingLists.Click
        On Error Resume Next
        ' With no selection the index is -1, the lookup fails, and the check below leaves the
        ' update controls disabled.
        pintH004ShoppingListID = arrShoppingListIDs(lstShoppingLists.SelectedIndex())
        If Err.Number <> 0 Then
            pszErrorText = "H004-045 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            Exit Sub
        End If
        ' Updating is enabled only after a list ID has been read without error.
        picUpdate.Enabled = True
        txtUpdate.Enabled = True
    End Sub
    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        ' Each text caption passes its click to the matching picture control, so both behave the
        ' same.
        Call picMenu_Click(picMenu, New System.EventArgs())
    End Sub
    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
        Call picPrior_Click(picPrior, New System.EventArgs())
    End Sub
    Private Sub txtUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUpdate.Click
        Call picUpdate_Click(picUpdate, New System.EventArgs())
    End Sub
    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        Me.Hide()
        frmIMSH000.Show()
    End Sub
    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
        Me.Hide()
        frmIMSH001.Show()
    End Sub
    Private Sub picUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picUpdate.Click
        Me.Hide()
        ' The chosen ID is written into frmIMSH003's text box before that form is shown, converted
        ' implicitly from Long to text.
        frmIMSH003.txtShoppingListID.Text = pintH004ShoppingListID
        frmIMSH003.Show()
    End Sub
    Private Sub frmIMSH004_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Cancel is copied before EndTheApp and written back afterwards, so the flag keeps the
        ' value it had before the call.
        Dim Cancel As Boolean = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub
    Private Sub frmIMSH004_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
        On Error Resume Next
        ' A right-click on the form opens frmIMSH025 and tells it which form it came from, by name
        ' and caption.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H004-96 " & CStr(Err.Number) & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub

End Class
