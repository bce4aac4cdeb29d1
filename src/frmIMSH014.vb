' Lets the logged-in user record when and how a nutrient on a shopping list was prepared. Each
' activation clears the screen and loads two pick lists from tblCommonCodes: sort orders of type
' PZ and preparation methods of type PM. It also loads sorted code/description arrays for
' nutrition groups and nutrients, which FillTheNutrientsList later uses to turn codes into text.
' Choosing a sort order fills the nutrient ListView, choosing a row loads its current preparation,
' and the update button writes the date, time and preparation code back and then refills the list.
' Hidden parallel arrays map each list position to its code or row key, so their order has to
' match the list items exactly.
Option Explicit On
Imports VB = Microsoft.VisualBasic

Public Class frmIMSH014


    '   Unit Name: frmIMSH014
    '   Unit Description: prepare a shopping list nutrient
    '   Unit Type:  form
    '   Date Written: 3/30/2016
    '   Date Last Revised: 5/21/2017

    Dim pintH014Index As Integer
    ''' <summary>
    ''' Key of the shopping list nutrient row picked in lstNutrients; 0 means nothing is picked, and
    ''' picUpdate_Click refuses to save in that case.
    ''' </summary>
    Dim pintH014NutrientID As Long
    ''' <summary>
    ''' Preparation code that the update writes. It is set either by a pick in lstPreparations or
    ''' from the cc_prepared value of the row picked in lstNutrients, whichever happened last.
    ''' </summary>
    Dim pszH014PrepCode As String
    ''' <summary>
    ''' Sort code taken from lstSorts; it chooses the ORDER BY clause in FillTheNutrientsList.
    ''' </summary>
    Dim pszH014SortCode As String
    ''' <summary>
    ''' Row keys aligned with lstNutrients, so entry n holds the key of ListView row n.
    ''' </summary>
    Dim arrNutrientIDs() As Long
    ''' <summary>
    ''' Group codes and descriptions share positions and are ordered by code, so Array.BinarySearch
    ''' can find a code and read the description at the same index.
    ''' </summary>
    Dim arrGroupCodes() As String
    Dim arrGroupDescs() As String
    ''' <summary>
    ''' Same pairing for nutrient codes and descriptions, also ordered by code.
    ''' </summary>
    Dim arrNutrientCodes() As String
    Dim arrNutrientDescs() As String
    ''' <summary>
    ''' Codes aligned by position with the items of lstPreparations and lstSorts.
    ''' </summary>
    Dim arrPrepCodes() As String
    Dim arrSortCodes() As String
    ''' <summary>
    ''' Places the form at the top-left corner with the same size and icon as frmIMSH000, so
    ''' switching between the two forms looks like one window.
    ''' </summary>
    Private Sub frmIMSH014_Load(ByVal sender As System.Object,
                                ByVal e As System.EventArgs) _
                                    Handles MyBase.Load
        On Error Resume Next
        Me.WindowState = FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon

    End Sub

    ''' <summary>
    ''' Runs on every activation, not just the first, so each return to this form wipes the entry
    ''' fields and reloads the pick lists and code arrays from the database.
    ''' </summary>
    Private Sub frmIMSH014_Activated(ByVal sender As Object,
                                   ByVal e As System.EventArgs) _
                                                    Handles MyBase.Activated
        On Error Resume Next

        '   display the form.  It has been slow to
        '   activate for some reason on some machines

        pszErrorText = "H014-01 activated at = " & Now
        WriteDiagnostics()

        '   start with blank message

        txtMessage.Text = ""

        '   set up the color scheme

        Me.BackColor = frmIMSH000.BackColor
        ' Labels, editable fields and read-only fields each take one of three shared color
        ' triples, so the form follows the scheme held in those shared values.
        lblPreparation.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblPreparations.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblPrepared.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblSortBy.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lstNutrients.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstPreparations.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstSorts.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrepDate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrepTime.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtUpdate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtPreparation.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)


        '   end of color setup

        lstNutrients.Clear()
        ' ListView.Clear above removes the columns as well as the rows; FillTheNutrientsList adds
        ' the columns back each time it runs.
        lstPreparations.Items.Clear()
        lstSorts.Items.Clear()
        txtPreparation.Text = ""
        txtPrepDate.Text = ""
        txtPrepTime.Text = ""
        ' With the selection reset, an update is refused until a nutrient row is picked again.
        pintH014NutrientID = 0
        pszH014PrepCode = ""

        '   get all the preparations from common codes based on language

        OpenLocalDatabaseConnection()
        ' If the connection could not be opened, the lists stay empty and FillTheNutrientArrays is
        ' skipped as well.
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        ' PZ codes fill the sort list, and the AA value is left out of this and every other code
        ' query here. The description comes first in the select, so Item(0) is the shown text and
        ' Item(1) the code.
        pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_common_type = 'PZ' "
        pszSQL = pszSQL & "AND cc_language = '" & pszDefaultLanguage & "' "
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        pszSQL = pszSQL & "ORDER BY ch_common_desc"

        Dim cmdCommonCodes As OleDb.OleDbCommand =
            New OleDb.OleDbCommand(pszSQL, cn)
        Dim readCommonCodes As OleDb.OleDbDataReader =
            cmdCommonCodes.ExecuteReader

        ' Under Resume Next a failed ExecuteReader leaves the reader unusable, so the error is
        ' logged with the SQL text and the load jumps to staleinfo.
        If Err.Number <> 0 Then
            pszErrorText = "H014-03 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H014-03 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            GoTo staleinfo
        End If

        '   if we found rows, read the data and write it to the list box
        '   the sort order is alphabetically by the displayed value (cricket, etc.) regardless of
        '   which field we display

        If readCommonCodes.HasRows Then
            ' The index restarts at 0 so arrSortCodes is rebuilt from its first slot, in the same
            ' order as the items added to lstSorts.
            pintH014Index = 0
            Do Until readCommonCodes.Read = False

                '   alphabetized by the common code description

                lstSorts.Items.Add(VB.Trim(readCommonCodes.Item(0).ToString))

                '   maintain arrays of fields that are not displayed but used later

                ReDim Preserve arrSortCodes(pintH014Index)
                arrSortCodes(pintH014Index) =
                    VB.Trim(readCommonCodes.Item(1).ToString) ' common code

                pintH014Index = pintH014Index + 1

                ' A failing row stops the loop, but the items already added stay in the list.
                If Err.Number <> 0 Then
                    pszErrorText = "H014-06 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H014-06 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If

            Loop
        Else
            pszErrorText = "H014-09 No PS common codes found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H014-09 " & pszSQL
            WriteDiagnostics()
            ' Clearing Err means only later failures reach the H014-21 check.
            Err.Clear()
        End If

        '===   second read of common codes for the nutrient preparations

        readCommonCodes.Close()

        ' PM codes are the preparation methods. The same PM type is joined in
        ' lstNutrients_SelectedIndexChanged, so a code picked here shows there by its description.
        pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_common_type = 'PM' "
        pszSQL = pszSQL & "AND cc_language = '" & pszDefaultLanguage & "' "
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        pszSQL = pszSQL & "ORDER BY ch_common_desc"

        cmdCommonCodes = New OleDb.OleDbCommand(pszSQL, cn)
        readCommonCodes = cmdCommonCodes.ExecuteReader

        If Err.Number <> 0 Then
            pszErrorText = "H014-12 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H014-12 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            GoTo staleinfo
        End If

        '   if we found rows, read the data and write it to the list box
        '   the sort order is alphabetically by the displayed value (cricket, etc.) regardless of
        '   which field we display

        If readCommonCodes.HasRows Then
            ' arrPrepCodes is rebuilt in step with lstPreparations, the same way as the sort
            ' codes.
            pintH014Index = 0
            Do Until readCommonCodes.Read = False

                '   alphabetized by the common code description

                lstPreparations.Items.Add(VB.Trim(readCommonCodes.Item(0).ToString))

                '   maintain arrays of fields that are not displayed but used later

                ReDim Preserve arrPrepCodes(pintH014Index)
                arrPrepCodes(pintH014Index) =
                    VB.Trim(readCommonCodes.Item(1).ToString) ' common code

                pintH014Index = pintH014Index + 1

                If Err.Number <> 0 Then
                    pszErrorText = "H014-15 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H014-15 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If

            Loop
        Else
            pszErrorText = "H014-18 No PM common codes found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H014-18 " & pszSQL
            WriteDiagnostics()
            Err.Clear()
        End If
        readCommonCodes.Close()

' Reached after both reads or straight after a failed query. The connection is closed, and the
' group and nutrient arrays are loaded in either case.
staleinfo:

        cn.Close()

        ' FillTheNutrientArrays opens its own connection, which is why it runs after this one is
        ' closed.
        FillTheNutrientArrays()

        If Err.Number <> 0 Then
            pszErrorText = "H014-21 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub
    ''' <summary>
    ''' Each sort pick rebuilds the nutrient list in the new order. If the selection is cleared, the
    ''' index is -1 and the array read fails under Resume Next; the previous sort code stays and the
    ''' list is rebuilt with it.
    ''' </summary>
    Private Sub lstSorts_SelectedIndexChanged(ByVal sender As System.Object,
                                             ByVal e As System.EventArgs) _
                                                    Handles lstSorts.SelectedIndexChanged

        On Error Resume Next

        txtMessage.Text = ""
        pszH014SortCode = arrSortCodes(lstSorts.SelectedIndex)
        FillTheNutrientsList()

        If Err.Number <> 0 Then
            pszErrorText = "H014-24 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    ''' <summary>
    ''' Picking a method sets the code the update will store and shows its description in the
    ''' read-only preparation box.
    ''' </summary>
    Private Sub lstPreparations_SelectedIndexChanged(ByVal sender As System.Object,
                                                 ByVal e As System.EventArgs) _
                                                    Handles lstPreparations.SelectedIndexChanged

        On Error Resume Next

        txtMessage.Text = ""
        pszH014PrepCode = arrPrepCodes(lstPreparations.SelectedIndex)
        txtPreparation.Text = VB.Trim(lstPreparations.Text)

        If Err.Number <> 0 Then
            pszErrorText = "H014-27 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds lstNutrients and arrNutrientIDs together from one joined query. Group and nutrient
    ''' codes are turned into descriptions through the arrays from FillTheNutrientArrays, so that
    ''' method has to have run first.
    ''' </summary>
    Private Sub FillTheNutrientsList()

        On Error Resume Next

        txtMessage.Text = ""

        ' Clear also drops the columns, which are added again below before any row goes in.
        lstNutrients.Clear()


        '   get all the nutrients of the logged in user which 
        '   were stored today, sorted by the shopping list and type of storage
        '   a nutrient that is prepared the same day may not be prepared, so 
        '   it would still show up on the list

        '   select the columns we need

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        ' The five columns are read by position below: storage description, storage date, group
        ' code, nutrient code and row key.
        pszSQL = "SELECT ch_common_desc,dt_storage,cc_nutrition_group, "
        pszSQL = pszSQL & "cc_nutrition_ingredient,ky_shopping_list_nutrient_id "

        '   from the main tables

        pszSQL = pszSQL & "FROM tblShoppingLists,tblNutrients,"
        pszSQL = pszSQL & "tblShoppingListNutrients,tblCommonCodes "

        ' Keeps only rows for the logged-in user whose dt_prepared is on or after the #-delimited
        ' literal that DateLiteral builds from the current moment.
        pszSQL = pszSQL & "WHERE ky_user_id = " & pintLoggedUserID & " "
        pszSQL = pszSQL & "AND dt_prepared >= #" & DateLiteral(Now()) & "# "

        '   common code

        pszSQL = pszSQL & "AND cc_common_type = 'ST' "
        pszSQL = pszSQL & "AND cc_language = '" & pszDefaultLanguage & "' "
        pszSQL = pszSQL & "AND cc_common_value = cc_storage "

        '   link the tables

        pszSQL = pszSQL & "AND tblShoppingLists.ky_shopping_list_id = "
        pszSQL = pszSQL & "tblShoppingListNutrients.ky_shopping_list_id "


        pszSQL = pszSQL & "AND tblNutrients.ky_nutrient_id = "
        pszSQL = pszSQL & "tblShoppingListNutrients.ky_nutrient_id "

        '   sort the order 

        If pszH014SortCode = "NG" Then
            pszSQL = pszSQL & "ORDER BY cc_nutrition_group,cc_nutrition_ingredient,dt_storage"
        ElseIf pszH014SortCode = "NU" Then
            pszSQL = pszSQL & "ORDER BY cc_nutrition_ingredient,dt_storage"
        ElseIf pszH014SortCode = "SD" Then
            pszSQL = pszSQL & "ORDER BY dt_storage,cc_nutrition_ingredient"
        Else
            pszSQL = pszSQL & "ORDER BY ch_common_desc,dt_storage,cc_nutrition_ingredient"
        End If

        ' Widths are in pixels, and the four columns take entries 0 to 3 of arrLineItem.
        lstNutrients.Columns.Add("Location", 150, HorizontalAlignment.Left)
        lstNutrients.Columns.Add("Stored", 100, HorizontalAlignment.Left)
        lstNutrients.Columns.Add("Group", 150, HorizontalAlignment.Left)
        lstNutrients.Columns.Add("Nutrient", 160, HorizontalAlignment.Left)

        Dim cmdNutrients As OleDb.OleDbCommand =
            New OleDb.OleDbCommand(pszSQL, cn)
        Dim readNutrients As OleDb.OleDbDataReader =
            cmdNutrients.ExecuteReader

        ' A failed query is logged with its SQL text, and control jumps past the row loop.
        If Err.Number <> 0 Then
            pszErrorText = "H014-30 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H014-30 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            GoTo staleinfo
        End If

        Dim arrLineItem(4) As String                    ' one listview line
        Dim lstLineItem As System.Windows.Forms.ListViewItem

        Dim pintX As Integer
        ' pintX counts rows, so arrNutrientIDs keeps one key per ListView row in the same order.
        pintX = 0

        If readNutrients.HasRows Then
            Do Until readNutrients.Read = False

                '   we have a row to work with

                arrLineItem(0) = VB.Trim(readNutrients.Item(0).ToString) ' storage location
                ' FormatDateTime shows only the short date part of the storage date.
                arrLineItem(1) = FormatDateTime(readNutrients.Item(1).ToString, DateFormat.ShortDate) ' date stored

                '   change nutrition group from common code to description

                pintH014Index = Array.BinarySearch(arrGroupCodes, VB.Trim(readNutrients.Item(2).ToString))
                If pintH014Index < 0 Then
                    arrLineItem(2) = VB.Trim(readNutrients.Item(2).ToString)
                    pszErrorText = "H014-31 no type NG common code For " & readNutrients.Item(2).ToString
                    WriteDiagnostics()
                Else
                    arrLineItem(2) = arrGroupDescs(pintH014Index)
                End If

                '   change nutrient from common code to description

                pintH014Index = Array.BinarySearch(arrNutrientCodes, VB.Trim(readNutrients.Item(3).ToString))
                If pintH014Index < 0 Then
                    arrLineItem(3) = VB.Trim(readNutrients.Item(3).ToString)
                    pszErrorText = "H014-32 no type NU common code For " & readNutrients.Item(3).ToString
                    WriteDiagnostics()
                Else
                    arrLineItem(3) = arrNutrientDescs(pintH014Index)
                End If

                lstLineItem = New System.Windows.Forms.ListViewItem(arrLineItem)
                lstNutrients.Items.Add(lstLineItem)

                ' After a loop that reads rows, the key array holds exactly one entry per row
                ' read.
                ReDim Preserve arrNutrientIDs(pintX)
                ' CLng converts the key text; a non-numeric key raises an error, which ends the
                ' loop at the check below.
                arrNutrientIDs(pintX) = CLng(readNutrients.Item(4).ToString)
                pintX = pintX + 1


                If Err.Number <> 0 Then
                    pszErrorText = "H014-33 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H014-33 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If

            Loop
        Else
            ' With no matching rows the list stays empty under its headers, and the message tells
            ' the user why.
            pszErrorText = "H014-36 no unprepared nutrients For this user " & pintLoggedUserID
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H014-36 " & pszSQL
            WriteDiagnostics()
        End If

        readNutrients.Close()
        cn.Close()

staleinfo:
        If Err.Number <> 0 Then
            pszErrorText = "H014-39 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    ''' <summary>
    ''' Loads the picked row's preparation date, time and method into the edit boxes so they can be
    ''' changed and saved.
    ''' </summary>
    Private Sub lstNutrients_SelectedIndexChanged(ByVal sender As System.Object,
                                                      ByVal e As System.EventArgs) _
                                                    Handles lstNutrients.SelectedIndexChanged


        On Error Resume Next

        txtMessage.Text = ""

        ' The event also fires when the old row is deselected on the way to a new one; with
        ' nothing selected there is nothing to load.
        If lstNutrients.SelectedItems.Count < 1 Then
            Exit Sub
        End If
        ' SelectedIndices(0) is the ListView row, and the same position in arrNutrientIDs holds
        ' its key.
        pintH014NutrientID = arrNutrientIDs(lstNutrients.SelectedIndices(0))
        ' The boxes are cleared first, so a failed lookup leaves them blank instead of showing the
        ' previous row.
        txtPrepDate.Text = ""
        txtPrepTime.Text = ""
        txtPreparation.Text = ""


        '   get all the information about the selected nutrient

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        ' Joining PM codes on cc_prepared supplies the method description. If the stored code has
        ' no PM entry in this language, no row comes back and the not-found message is shown.
        pszSQL = "SELECT dt_prepared,ch_common_desc,cc_prepared "
        pszSQL = pszSQL & "FROM tblShoppingListNutrients,tblCommonCodes "
        pszSQL = pszSQL & "WHERE ky_shopping_list_nutrient_id = " & pintH014NutrientID & " "
        pszSQL = pszSQL & "And cc_common_type = 'PM' "
        pszSQL = pszSQL & "AND cc_language = '" & pszDefaultLanguage & "' "
        pszSQL = pszSQL & "AND cc_common_value = cc_prepared "

        Dim cmdNutrients As OleDb.OleDbCommand =
            New OleDb.OleDbCommand(pszSQL, cn)
        Dim readNutrients As OleDb.OleDbDataReader =
            cmdNutrients.ExecuteReader

        If Err.Number <> 0 Then
            pszErrorText = "H014-45 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H014-45 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            GoTo staleinfo
        End If

        If readNutrients.HasRows Then

            ' The key picks out one row, so only the first result is read.
            readNutrients.Read()
            ' The single dt_prepared value is split into a short date and a short time, which
            ' picUpdate_Click joins back together.
            txtPrepDate.Text = FormatDateTime(readNutrients.Item(0).ToString, DateFormat.ShortDate)
            txtPrepTime.Text = FormatDateTime(readNutrients.Item(0).ToString, DateFormat.ShortTime)
            txtPreparation.Text = VB.Trim(readNutrients.Item(1).ToString)
            ' The stored code replaces any earlier pick from lstPreparations, so an update without
            ' a new pick writes the current method back unchanged.
            pszH014PrepCode = VB.Trim(readNutrients.Item(2).ToString)

        Else
            pszErrorText = "H014-48 shopping list nutrient not found for ID  = " & pintH014NutrientID
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H014-48 " & pszSQL
            WriteDiagnostics()

        End If

        readNutrients.Close()
        cn.Close()

staleinfo:

        If Err.Number <> 0 Then
            pszErrorText = "H014-51 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub


    ''' <summary>
    ''' Hides the form instead of closing it, so it stays in memory and Activated reloads it the
    ''' next time it is shown.
    ''' </summary>
    Private Sub picMenu_Click(ByVal eventSender As System.Object,
                          ByVal eventArgs As System.EventArgs) _
                    Handles picMenu.Click

        '   menu button clicked, display the main form

        Me.Hide()
        frmIMSH000.Show()

    End Sub

    Private Sub picUpdate_Click(ByVal eventSender As System.Object,
                             ByVal eventArgs As System.EventArgs) _
            Handles picUpdate.Click

        On Error Resume Next

        txtMessage.Text = ""

        '   save the preparing information to the database

        '   update the table 

        If pintH014NutrientID = 0 Then
            pszErrorText = "H014-54 please select a nutrient"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        Dim pszTemp As String
        ' The date and time boxes are joined with one space, and IsDate checks the combined text
        ' before CDate turns it into the value to store.
        pszTemp = Trim(txtPrepDate.Text) & " " & Trim(txtPrepTime.Text)

        If IsDate(pszTemp) Then
        Else
            pszErrorText = "H014-57 prepped date and time should be MM/DD/YYYY and hh:mm"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        ' OleDb binds ? placeholders by position, so the two Parameters.Add calls must stay in the
        ' same order as the ? marks; their names are not matched.
        pszSQL = "UPDATE tblShoppingListNutrients SET dt_prepared = ?"
        pszSQL = pszSQL & ",cc_prepared = ? "
        pszSQL = pszSQL & "WHERE ky_shopping_list_nutrient_id = " & pintH014NutrientID

        Dim cmdUpdate As OleDb.OleDbCommand = New OleDb.OleDbCommand(pszSQL, cn)
        cmdUpdate.Parameters.Add("@dt_prepared", OleDb.OleDbType.Date).Value = CDate(pszTemp)
        ' Appending an empty string turns a Nothing code into an empty string before it is bound.
        cmdUpdate.Parameters.Add("@cc_prepared", OleDb.OleDbType.VarWChar).Value = pszH014PrepCode & ""

        ' The affected-row count is stored, but success is judged only by Err.Number below.
        pintH014Index = cmdUpdate.ExecuteNonQuery

        If Err.Number <> 0 Then
            pszErrorText = "H014-60 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H014-60 " & pszSQL
            WriteDiagnostics()
        Else
            pszErrorText = "H014-63 update successful"
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
        End If

        cn.Close()

        '   refill view with who's preparing now

        Dim pszH014Message As String = txtMessage.Text
        FillTheNutrientsList()
        If txtMessage.Text = "" Then txtMessage.Text = pszH014Message

        If Err.Number <> 0 Then
            pszErrorText = "H014-66 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    ''' <summary>
    ''' Loads the NG and NU code/description pairs, in code order, into the parallel arrays that
    ''' FillTheNutrientsList searches.
    ''' </summary>
    Private Sub FillTheNutrientArrays()

        On Error Resume Next

        txtMessage.Text = ""

        '   get the nutrient groups from the common code tables

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_common_type = 'NG' "
        pszSQL = pszSQL & "AND cc_language = '" & pszDefaultLanguage & "' "
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        ' Ordering by code value keeps arrGroupCodes sorted, which Array.BinarySearch needs.
        pszSQL = pszSQL & "ORDER BY cc_common_value"

        Dim cmdCommonCodes As OleDb.OleDbCommand =
            New OleDb.OleDbCommand(pszSQL, cn)
        Dim readCommonCodes As OleDb.OleDbDataReader =
            cmdCommonCodes.ExecuteReader

        If Err.Number <> 0 Then
            pszErrorText = "H014-69 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H014-69 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            GoTo staleinfo
        End If

        '   if we found rows, read the data and write it to the array
        '   sort order will be the value because it is numeric starting at 101

        If readCommonCodes.HasRows Then
            ' The arrays are refilled from index 0, and ReDim Preserve to the current index leaves
            ' them no longer than the rows read, as long as at least one row comes back.
            pintH014Index = 0
            Do Until readCommonCodes.Read = False

                ReDim Preserve arrGroupDescs(pintH014Index)
                arrGroupDescs(pintH014Index) =
                    VB.Trim(readCommonCodes.Item(0).ToString)

                ReDim Preserve arrGroupCodes(pintH014Index)
                arrGroupCodes(pintH014Index) =
                    VB.Trim(readCommonCodes.Item(1).ToString) ' common code

                pintH014Index = pintH014Index + 1

                If Err.Number <> 0 Then
                    pszErrorText = "H014-72 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H014-72 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If

            Loop
        Else
            pszErrorText = "H014-75 No NG common codes found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H014-75 " & pszSQL
            WriteDiagnostics()
            Err.Clear()
        End If

        '===   second read of common codes for the nutrients 

        readCommonCodes.Close()

        pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_common_type = 'NU' "
        pszSQL = pszSQL & "AND cc_language = '" & pszDefaultLanguage & "' "
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        ' Same ordering by code value, so arrNutrientCodes is sorted for its binary search.
        pszSQL = pszSQL & "ORDER BY cc_common_value"

        cmdCommonCodes = New OleDb.OleDbCommand(pszSQL, cn)
        readCommonCodes = cmdCommonCodes.ExecuteReader

        If Err.Number <> 0 Then
            pszErrorText = "H014-78 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H014-78 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            GoTo staleinfo
        End If

        '   if we found rows, read the data and write it to the array
        '   sort order will be the value because it is numeric starting at 101

        If readCommonCodes.HasRows Then
            ' Restarts the fill for the nutrient pair, with descriptions and codes kept at
            ' matching indexes.
            pintH014Index = 0
            Do Until readCommonCodes.Read = False

                ReDim Preserve arrNutrientDescs(pintH014Index)
                arrNutrientDescs(pintH014Index) =
                    VB.Trim(readCommonCodes.Item(0).ToString)

                ReDim Preserve arrNutrientCodes(pintH014Index)
                arrNutrientCodes(pintH014Index) =
                    VB.Trim(readCommonCodes.Item(1).ToString) ' common code

                pintH014Index = pintH014Index + 1

                If Err.Number <> 0 Then
                    pszErrorText = "H014-81 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H014-81 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If

            Loop
        Else
            pszErrorText = "H014-84 No NU common codes found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H014-84 " & pszSQL
            WriteDiagnostics()
            Err.Clear()
        End If

        readCommonCodes.Close()
        cn.Close()

' Reached after both reads or after a failed query. Any error still pending is logged here.
staleinfo:

        If Err.Number <> 0 Then
            pszErrorText = "H014-87 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub


    Private Sub txtMenu_Click(ByVal eventSender As System.Object,
                         ByVal eventArgs As System.EventArgs) _
                             Handles txtMenu.Click

        '   if menu area is clicked, treat it as if the menu button is clicked

        picMenu_Click(picMenu, New System.EventArgs())

    End Sub

    Private Sub txtUpdate_Click(ByVal eventSender As System.Object,
                    ByVal eventArgs As System.EventArgs) _
                        Handles txtUpdate.Click

        '   if update button is clicked, treat it as if the visible update
        '   button is clicked

        picUpdate_Click(picUpdate, New System.EventArgs())

    End Sub

    Private Sub frmIMSH014_Closing(ByVal eventSender As System.Object,
                                ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
                                    Handles Me.Closing

        ' Cancel is copied to a Short and back around EndTheApp: False becomes 0 and True becomes
        ' -1, and each converts back unchanged, so the close keeps the Cancel value it arrived
        ' with.
        Dim Cancel As Short = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel

    End Sub

    Private Sub frmIMSH014_MouseClick(ByVal sender As Object,
                                      ByVal e As System.Windows.Forms.MouseEventArgs) _
                                      Handles Me.MouseClick

        On Error Resume Next

        ' A right click on the form background opens frmIMSH025 with this form's name and caption
        ' in its txtFrom box.
        If e.Button = Windows.Forms.MouseButtons.Right Then

            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H014-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If

    End Sub
End Class
