' Records when and how the logged-in user cooked shopping-list nutrients that were prepared but
' not yet cooked. On activation the form loads the cooking-method codes (type NC) into a list,
' fills sorted group (NG) and nutrient (NU) code arrays, then uses those arrays to label a list
' view of the user's pending nutrients. Picking a nutrient loads its current cooking row and sets
' pintH015NutrientID and pszH015CookCode; picking a method replaces the cook code; Update
' validates the inputs, writes them back and refills the list. Each database step calls
' OpenLocalDatabaseConnection, works through the shared connection cn and the global pszSQL, and
' closes cn again. Errors are suppressed by On Error Resume Next, checked through Err, and logged
' by WriteDiagnostics from pszErrorText.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
''' <summary>
''' pintH015Index is a scratch value reused as a loop counter, a BinarySearch result and an update
''' row count; each routine sets it before reading it.
''' </summary>
Public Class frmIMSH015
    Inherits System.Windows.Forms.Form
    '****************************************************************
    '*   FrmIMSH015 - cook prepared nutrients
    '****************************************************************


    ' local program variables

    Private pintH015Index As Integer
    ''' <summary>
    ''' ky_shopping_list_nutrient_id of the selected list view row; 0 means nothing is selected,
    ''' which Update refuses.
    ''' </summary>
    Private pintH015NutrientID As Long
    ''' <summary>
    ''' NC cooking code written by Update; set either from the stored row or from a pick in
    ''' lstCookingMethods.
    ''' </summary>
    Private pszH015CookCode As String

    ''' <summary>
    ''' Parallel to the lstNutrients items: element i holds the ID of the item at position i.
    ''' </summary>
    Private arrNutrientIDs() As Long
    ''' <summary>
    ''' Kept in ascending code order so Array.BinarySearch can find a code; arrGroupDescs uses the
    ''' same index.
    ''' </summary>
    Private arrGroupCodes() As String
    Private arrGroupDescs() As String
    ''' <summary>
    ''' Sorted by code like arrGroupCodes, with arrNutrientDescs sharing its index.
    ''' </summary>
    Private arrNutrientCodes() As String
    Private arrNutrientDescs() As String
    ''' <summary>
    ''' Parallel to the lstCookingMethods items, which are added in description order.
    ''' </summary>
    Private arrCookCodes() As String

    ''' <summary>
    ''' Sizes the form to match the menu form frmIMSH000 and places it at the top left corner.
    ''' </summary>
    Private Sub frmIMSH015_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        On Error Resume Next

        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon


    End Sub

    ''' <summary>
    ''' Activated runs each time the form becomes active, including on return from another window,
    ''' so all inputs are cleared and every list is rebuilt from the database each time.
    ''' </summary>
    Private Sub frmIMSH015_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        On Error Resume Next

        pszErrorText = "H015-01 activated at = " & Now()
        Call WriteDiagnostics()

        ' Colours come from the shared label, enabled and disabled RGB values; the message and
        ' cooking description boxes get the disabled colour.
        txtMessage.Text = ""

        Me.BackColor = frmIMSH000.BackColor
        lblCooking.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblCookingMethods.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblCooked.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblDuration.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)

        lstNutrients.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstCookingMethods.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtCookDate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtCookTime.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtDuration.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtNotes.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtUpdate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtCooking.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        ' On a ListView, Clear removes columns as well as items; FillTheNutrientsList adds the
        ' columns again.
        lstNutrients.Clear()

        lstCookingMethods.Items.Clear()
        txtCooking.Text = ""
        txtCookDate.Text = ""
        txtCookTime.Text = ""
        txtDuration.Text = ""
        txtNotes.Text = ""

        ' Resetting to 0 makes Update refuse to run until a nutrient is chosen again.
        pintH015NutrientID = 0
        pszH015CookCode = ""

        Call OpenLocalDatabaseConnection()
        ' With no connection the form stays empty, and no message is shown here.
        If pszDatabaseStatus = "none" Then Exit Sub


        ' Method descriptions are listed in description order, each paired with its code.
        pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_common_type = 'NC' "
        pszSQL = pszSQL & "AND cc_language = '" & pszDefaultLanguage & "' "
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        pszSQL = pszSQL & "ORDER BY ch_common_desc"

        Dim adpTemp As New OleDbCommand(pszSQL, cn)
        Dim drdTemp As OleDbDataReader

        drdTemp = adpTemp.ExecuteReader()

        ' Under On Error Resume Next a failed ExecuteReader does not stop the routine, so Err must
        ' be checked before the reader is used.
        If Err.Number <> 0 Then

            pszErrorText = "H015-03 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText

            pszErrorText = "H015-03 " & pszSQL
            Call WriteDiagnostics()

            cn.Close()
            Exit Sub

        End If

        If drdTemp.HasRows = True Then

            pintH015Index = 0

            Do While drdTemp.Read
                ' The item text and arrCookCodes are filled in the same step, so list position i
                ' maps to arrCookCodes(i).
                Call lstCookingMethods.Items.Add(VB.Trim(drdTemp.Item(0).ToString))
                ReDim Preserve arrCookCodes(pintH015Index)
                arrCookCodes(pintH015Index) = VB.Trim(drdTemp.Item(1).ToString)
                pintH015Index = pintH015Index + 1
                ' Stops reading after the first error so it is logged only once.
                If Err.Number <> 0 Then
                    pszErrorText = "H015-06 " & Err.Number & " " & Err.Description
                    Call WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H015-06 " & pszSQL
                    Call WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else

            pszErrorText = "H015-09 No NC common codes found "
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText

            pszErrorText = "H015-09 " & pszSQL
            Call WriteDiagnostics()

            ' Err.Clear keeps an earlier suppressed error from being logged again as H015-12.
            Err.Clear()
        End If

        drdTemp.Close()

        ' The connection is closed before the helpers run, because each helper opens it again.
        cn.Close()

        ' The arrays must be filled first, since FillTheNutrientsList looks up group and nutrient
        ' descriptions in them.
        Call FillTheNutrientArrays()
        Call FillTheNutrientsList()

        If Err.Number <> 0 Then
            pszErrorText = "H015-12 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
        End If

    End Sub

    ''' <summary>
    ''' If the selection is cleared, SelectedIndex is -1 and the array access fails; the error is
    ''' logged as H015-15 and pszH015CookCode keeps its old value.
    ''' </summary>
    Private Sub lstCookingMethods_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCookingMethods.SelectedIndexChanged

        On Error Resume Next

        txtMessage.Text = ""

        pszH015CookCode = arrCookCodes(lstCookingMethods.SelectedIndex)
        txtCooking.Text = VB.Trim(lstCookingMethods.Text)

        If Err.Number <> 0 Then
            pszErrorText = "H015-15 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
        End If

    End Sub

    ''' <summary>
    ''' Builds one row per nutrient, showing the storage location, the stored date and the group and
    ''' nutrient descriptions, and rebuilds arrNutrientIDs to match.
    ''' </summary>
    Private Sub FillTheNutrientsList()
        ' fills the nutrient listview the user can pick from

        Dim intArrayElement As Integer
        Dim drdTemp As OleDbDataReader

        Dim aryListViewItems(4) As String

        On Error Resume Next

        txtMessage.Text = ""

        ' Clearing the columns here keeps the four headers added below from stacking up when the
        ' list is refilled after an update.
        lstNutrients.Clear()

        Call OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub

        pszSQL = "SELECT ch_common_desc,dt_storage,cc_nutrition_group, "
        pszSQL = pszSQL & "cc_nutrition_ingredient,ky_shopping_list_nutrient_id "
        pszSQL = pszSQL & "FROM tblShoppingLists,tblNutrients,"
        pszSQL = pszSQL & "tblShoppingListNutrients,tblCommonCodes "
        pszSQL = pszSQL & "WHERE ky_user_id = " & pintLoggedUserID & " "
        ' A row qualifies only when dt_prepared is at or before now and dt_cooked is still after
        ' now; the dates go between # delimiters as date literals.
        pszSQL = pszSQL & "AND dt_prepared <= #" & DateLiteral(Now()) & "# "
        pszSQL = pszSQL & "AND dt_cooked > #" & DateLiteral(Now()) & "# "
        pszSQL = pszSQL & "AND cc_common_type = 'ST' "
        pszSQL = pszSQL & "AND cc_language = '" & pszDefaultLanguage & "' "
        ' Joins the ST common code on cc_storage to get the location description for column 0.
        pszSQL = pszSQL & "AND cc_common_value = cc_storage "
        pszSQL = pszSQL & "AND tblShoppingLists.ky_shopping_list_id = "
        pszSQL = pszSQL & "tblShoppingListNutrients.ky_shopping_list_id "
        pszSQL = pszSQL & "AND tblNutrients.ky_nutrient_id = "
        pszSQL = pszSQL & "tblShoppingListNutrients.ky_nutrient_id "
        ' Rows are sorted by storage date and then by ingredient code, and that order fixes list
        ' positions.
        pszSQL = pszSQL & "ORDER BY dt_storage,cc_nutrition_ingredient"

        lstNutrients.Columns.Add("Location", 150, HorizontalAlignment.Left)
        lstNutrients.Columns.Add("Stored", 100, HorizontalAlignment.Left)
        lstNutrients.Columns.Add("Group", 150, HorizontalAlignment.Left)
        lstNutrients.Columns.Add("Nutrient", 160, HorizontalAlignment.Left)

        Dim adpTemp As New OleDbCommand(pszSQL, cn)
        drdTemp = adpTemp.ExecuteReader()

        If Err.Number <> 0 Then

            pszErrorText = "H015-18 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText

            pszErrorText = "H015-18 " & pszSQL
            Call WriteDiagnostics()

            cn.Close()

            Exit Sub


        End If

        ' intArrayElement counts the rows added so far and is the index for arrNutrientIDs.
        intArrayElement = 0

        If drdTemp.HasRows = True Then

            Do While drdTemp.Read

                ' form the items for this row for the nutrients list 

                aryListViewItems(0) = VB.Trim(drdTemp.Item(0).ToString)
                ' Under Option Strict Off the date text is converted implicitly, then shown in
                ' short date form.
                aryListViewItems(1) = FormatDateTime(drdTemp.Item(1).ToString, DateFormat.ShortDate)

                ' BinarySearch returns a negative number when the code is absent. For codes
                ' {"A","C"}, searching "B" gives -2, so the raw code is shown instead and the miss
                ' is logged as H015-21.
                pintH015Index = Array.BinarySearch(arrGroupCodes, Trim(drdTemp.Item(2).ToString))
                If pintH015Index < 0 Then
                    aryListViewItems(2) = VB.Trim(drdTemp.Item(2).ToString)
                    pszErrorText = "H015-21 no type NG common code For " & drdTemp.Item(2).ToString
                    Call WriteDiagnostics()
                Else
                    aryListViewItems(2) = arrGroupDescs(pintH015Index)
                End If

                ' Same lookup for the ingredient code against the sorted NU arrays, falling back
                ' to the raw code with H015-24.
                pintH015Index = Array.BinarySearch(arrNutrientCodes, Trim(drdTemp.Item(3).ToString))
                If pintH015Index < 0 Then
                    aryListViewItems(3) = VB.Trim(drdTemp.Item(3).ToString)
                    pszErrorText = "H015-24 no type NU common code For " & drdTemp.Item(3).ToString
                    Call WriteDiagnostics()
                Else
                    aryListViewItems(3) = arrNutrientDescs(pintH015Index)
                End If

                Dim itmX As New ListViewItem(aryListViewItems)
                Call lstNutrients.Items.Add(itmX)

                ' Growing the array one element per row ends with upper bound count-1, which drops
                ' any longer tail left from an earlier fill.
                ReDim Preserve arrNutrientIDs(intArrayElement)
                ' The ID text is converted implicitly to Long when stored.
                arrNutrientIDs(intArrayElement) = drdTemp.Item(4).ToString

                intArrayElement = intArrayElement + 1

                If Err.Number <> 0 Then

                    pszErrorText = "H015-27 " & Err.Number & " " & Err.Description
                    Call WriteDiagnostics()
                    txtMessage.Text = pszErrorText

                    pszErrorText = "H015-27 " & pszSQL
                    Call WriteDiagnostics()

                    Exit Do


                End If

            Loop
        Else

            ' An empty result is reported in the message box and the log, not raised as an error.
            pszErrorText = "H015-30 no prepared but uncooked nutrients For this user " & pintLoggedUserID
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText

            pszErrorText = "H015-30 " & pszSQL
            Call WriteDiagnostics()
        End If

        drdTemp.Close()
        cn.Close()

        If Err.Number <> 0 Then
            pszErrorText = "H015-33 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
        End If

    End Sub

    ''' <summary>
    ''' ListView raises this event on deselection too, so the count check below skips that case.
    ''' </summary>
    Private Sub lstNutrients_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstNutrients.SelectedIndexChanged

        On Error Resume Next

        txtMessage.Text = ""

        If lstNutrients.SelectedItems.Count < 1 Then Exit Sub

        ' This relies on the list view item order matching the order the IDs were stored in
        ' FillTheNutrientsList.
        pintH015NutrientID = arrNutrientIDs(lstNutrients.SelectedIndices(0))

        ' Fields are cleared first so that a failed read does not leave the previous nutrient's
        ' values showing.
        txtCookDate.Text = ""
        txtCookTime.Text = ""
        txtCooking.Text = ""
        txtDuration.Text = ""
        txtNotes.Text = ""
        pszH015CookCode = ""

        Call OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub


        pszSQL = "SELECT dt_cooked,ch_common_desc,cc_cooking,int_cooking_duration,"
        pszSQL = pszSQL & "ch_cooking_notes FROM tblShoppingListNutrients,tblCommonCodes "
        pszSQL = pszSQL & "WHERE ky_shopping_list_nutrient_id = " & pintH015NutrientID & " "
        pszSQL = pszSQL & "AND cc_common_type = 'NC' "
        pszSQL = pszSQL & "AND cc_language = '" & pszDefaultLanguage & "' "
        ' A row comes back only when the stored cc_cooking matches an NC code in the default
        ' language.
        pszSQL = pszSQL & "AND cc_common_value = cc_cooking "

        Dim adpTemp As New OleDbCommand(pszSQL, cn)
        Dim drdTemp As OleDbDataReader

        drdTemp = adpTemp.ExecuteReader()

        If Err.Number <> 0 Then

            pszErrorText = "H015-36 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText

            pszErrorText = "H015-36 " & pszSQL
            Call WriteDiagnostics()

            cn.Close()
            Exit Sub


        End If

        If drdTemp.HasRows = True Then

            ' Only the first returned row is read.
            drdTemp.Read()

            ' The single dt_cooked value is split into separate date and time boxes; Update joins
            ' them again with a space.
            txtCookDate.Text = FormatDateTime(drdTemp.Item(0).ToString, DateFormat.ShortDate)
            txtCookTime.Text = FormatDateTime(drdTemp.Item(0).ToString, DateFormat.ShortTime)
            txtCooking.Text = VB.Trim(drdTemp.Item(1).ToString)
            ' Taking the stored code means Update keeps the current method when the user does not
            ' pick a new one.
            pszH015CookCode = VB.Trim(drdTemp.Item(2).ToString)
            txtDuration.Text = VB.Trim(drdTemp.Item(3).ToString)
            txtNotes.Text = VB.Trim(drdTemp.Item(4).ToString)


        Else
            pszErrorText = "H015-39 shopping list nutrient not found for ID  = " & pintH015NutrientID
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText

            pszErrorText = "H015-39 " & pszSQL
            Call WriteDiagnostics()
        End If

        drdTemp.Close()
        cn.Close()

        If Err.Number <> 0 Then

            pszErrorText = "H015-42 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()

        End If


    End Sub

    ''' <summary>
    ''' The form is hidden rather than closed, so the Closing handler and EndTheApp do not run, and
    ''' Activated reloads the form when it is shown again.
    ''' </summary>
    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click

        Me.Hide()
        frmIMSH000.Show()

    End Sub

    Private Sub picUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picUpdate.Click

        On Error Resume Next

        txtMessage.Text = ""

        ' CleanTheString works on the shared pszCleanString value, so the notes are copied in and
        ' the result is copied back to the text box.
        pszCleanString = VB.Trim(txtNotes.Text)
        Call CleanTheString()
        txtNotes.Text = pszCleanString

        If pintH015NutrientID = 0 Then

            pszErrorText = "H015-48 please select a nutrient"
            txtMessage.Text = pszErrorText
            Exit Sub

        End If

        Dim pszCookedDate As String

        ' The date and time boxes are joined with a space and must parse together as one date for
        ' IsDate.
        pszCookedDate = VB.Trim(txtCookDate.Text) & " " & VB.Trim(txtCookTime.Text)

        If IsDate(pszCookedDate) = True Then
        Else
            pszErrorText = "H015-51 cooked date and time should be MM/DD/YYYY and hh:mm"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        ' IsNumeric is checked before CInt, which rounds; "0.4" becomes 0 and is rejected, while
        ' "45" passes as 45 minutes.
        If IsNumeric(txtDuration.Text) Then
            If CInt(txtDuration.Text) < 1 Then
                pszErrorText = "H015-54 cooking time duration must be >= 1 minute"
                txtMessage.Text = pszErrorText
                Exit Sub
            End If
        Else
            pszErrorText = "H015-57 cooked date and time should be MM/DD/YYYY and hh:mm"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        Call OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub

        ' The date, cook code, duration and ID are concatenated into the SQL, while the notes go
        ' through the ? placeholder.
        pszSQL = "UPDATE tblShoppingListNutrients SET dt_cooked = #"
        pszSQL = pszSQL & DateLiteral(CDate(pszCookedDate)) & "#,cc_cooking = '" & pszH015CookCode & "',"
        pszSQL = pszSQL & "int_cooking_duration = " & CInt(txtDuration.Text) & ","
        pszSQL = pszSQL & "ch_cooking_notes = ? "
        pszSQL = pszSQL & "WHERE ky_shopping_list_nutrient_id = " & pintH015NutrientID

        Dim adpTemp As New OleDbCommand(pszSQL, cn)
        ' OleDb binds parameters by position, so this value fills the single ? whatever its name.
        adpTemp.Parameters.AddWithValue("@notes", VB.Trim(txtNotes.Text))
        ' ExecuteNonQuery returns the number of rows updated.
        pintH015Index = adpTemp.ExecuteNonQuery

        If Err.Number <> 0 Then
            pszErrorText = "H015-60 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H015-60 " & pszSQL
            Call WriteDiagnostics()
        Else
            pszErrorText = "H015-63 update successful"
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
        End If

        cn.Close()

        ' FillTheNutrientsList clears txtMessage, so the update result is saved first and restored
        ' only if the refill left no message of its own.
        Dim pszH015Message As String = txtMessage.Text
        ' A nutrient updated with a cooked time at or before now no longer meets dt_cooked > now
        ' and drops out of the refilled list.
        Call FillTheNutrientsList()
        If txtMessage.Text = "" Then txtMessage.Text = pszH015Message

        If Err.Number <> 0 Then
            pszErrorText = "H015-66 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
        End If


    End Sub

    ''' <summary>
    ''' Both code lists are read over one connection opening; each reader is closed before the next
    ''' command runs, since one connection serves one open reader at a time.
    ''' </summary>
    Private Sub FillTheNutrientArrays()

        ' fills the arrays for the group and nutrient codes and descriptions

        On Error Resume Next

        Dim drdTemp As OleDbDataReader
        Dim adpTemp As OleDbCommand

        txtMessage.Text = ""

        Call OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub


        pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_common_type = 'NG' "
        pszSQL = pszSQL & "AND cc_language = '" & pszDefaultLanguage & "' "
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        ' Ordering by code gives the ascending order that Array.BinarySearch in
        ' FillTheNutrientsList needs.
        pszSQL = pszSQL & "ORDER BY cc_common_value"

        adpTemp = New OleDbCommand(pszSQL, cn)

        drdTemp = adpTemp.ExecuteReader()

        If Err.Number <> 0 Then

            pszErrorText = "H015-69 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText

            pszErrorText = "H015-69 " & pszSQL
            Call WriteDiagnostics()

            cn.Close()
            Exit Sub

        End If

        If drdTemp.HasRows = True Then

            pintH015Index = 0

            Do While drdTemp.Read
                ' The description and code arrays grow together, so index i in one always pairs
                ' with index i in the other.
                ReDim Preserve arrGroupDescs(pintH015Index)
                arrGroupDescs(pintH015Index) = VB.Trim(drdTemp.Item(0).ToString)
                ReDim Preserve arrGroupCodes(pintH015Index)
                arrGroupCodes(pintH015Index) = VB.Trim(drdTemp.Item(1).ToString)
                pintH015Index = pintH015Index + 1
                If Err.Number <> 0 Then
                    pszErrorText = "H015-72 " & Err.Number & " " & Err.Description
                    Call WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H015-72 " & pszSQL
                    Call WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else

            pszErrorText = "H015-75 No NG common codes found "
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText

            pszErrorText = "H015-75 " & pszSQL
            Call WriteDiagnostics()

            Err.Clear()
        End If

        ' The first reader must be closed before the NU query runs on the same connection.
        drdTemp.Close()

        pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_common_type = 'NU' "
        pszSQL = pszSQL & "AND cc_language = '" & pszDefaultLanguage & "' "
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        ' Also ordered by code, for the same binary search.
        pszSQL = pszSQL & "ORDER BY cc_common_value"

        adpTemp = New OleDbCommand(pszSQL, cn)

        drdTemp = adpTemp.ExecuteReader()

        If Err.Number <> 0 Then

            pszErrorText = "H015-78 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText

            pszErrorText = "H015-78 " & pszSQL
            Call WriteDiagnostics()

            cn.Close()
            Exit Sub

        End If

        If drdTemp.HasRows = True Then

            pintH015Index = 0

            Do While drdTemp.Read
                ReDim Preserve arrNutrientDescs(pintH015Index)
                arrNutrientDescs(pintH015Index) = VB.Trim(drdTemp.Item(0).ToString)
                ReDim Preserve arrNutrientCodes(pintH015Index)
                arrNutrientCodes(pintH015Index) = VB.Trim(drdTemp.Item(1).ToString)
                pintH015Index = pintH015Index + 1
                If Err.Number <> 0 Then
                    pszErrorText = "H015-81 " & Err.Number & " " & Err.Description
                    Call WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H015-81 " & pszSQL
                    Call WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else

            pszErrorText = "H015-84 No NU common codes found "
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText

            pszErrorText = "H015-84 " & pszSQL
            Call WriteDiagnostics()

            ' Clears the error state so that the closing H015-87 check does not log it again.
            Err.Clear()
        End If

        drdTemp.Close()
        cn.Close()

        If Err.Number <> 0 Then

            pszErrorText = "H015-87 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()

        End If

    End Sub

    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click

        ' The text caption works like its picture button by calling that handler directly.
        Call picMenu_Click(picMenu, New System.EventArgs())

    End Sub

    Private Sub txtUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUpdate.Click

        ' Same for Update: the caption click runs the picture button's handler.
        Call picUpdate_Click(picUpdate, New System.EventArgs())

    End Sub



    Private Sub frmIMSH015_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Under Option Strict Off the Boolean passes through a Short (True becomes -1 and back to
        ' True), so the cancel flag ends as it started.
        Dim Cancel As Short = eventArgs.Cancel
        Call EndTheApp()
        eventArgs.Cancel = Cancel

    End Sub

    Private Sub frmIMSH015_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick

        On Error Resume Next

        ' A right-click on the form background opens frmIMSH025 and passes this form's name and
        ' caption in its txtFrom box.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H015-96 " & Err.Number & " " & Err.Description
                Call WriteDiagnostics()
            End If
        End If

    End Sub

End Class
