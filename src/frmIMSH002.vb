' Lets the logged-in user create a new shopping list tied to a location, picked by drilling down
' through cascading list boxes: sub-country, then county, then city, then location. Each selection
' handler stores its trimmed choice in a form field, clears every level below it, and calls a Fill
' routine. That routine opens the shared connection, runs a parameterized query keyed on the
' stored fields and fills the next list. Location keys are held in an array that runs parallel to
' the locations list, so the chosen row gives the key the add step inserts. The add step rejects
' empty or duplicate descriptions before inserting, and most routines run under On Error Resume
' Next, logging failures through WriteDiagnostics with H002 codes.
Imports System.ComponentModel
Imports System.Data.OleDb
Public Class frmIMSH002
    ''' <summary>
    ''' Counts the rows loaded into arrLocationIDs while FillTheLocationsList reads, so it ends
    ''' equal to the number of locations shown; picAdd_Click later reuses it to hold the insert's
    ''' row count.
    ''' </summary>
    Dim pintH002Index As Integer
    ''' <summary>
    ''' Key of the chosen location, set only when a locations row is selected and written into the
    ''' INSERT by picAdd_Click.
    ''' </summary>
    Dim pintH002LocationID As Long
    ''' <summary>
    ''' The three current choices are the query parameters for the lower lists; they are passed
    ''' through If(x, "") so a Nothing value goes to the database as an empty string.
    ''' </summary>
    Dim pszH002City As String
    Dim pszH002County As String
    Dim pszH002Subcountry As String
    ''' <summary>
    ''' Element i holds the ky_location_id of lstLocations item i; the array grows by one per row
    ''' read so the two stay aligned by index.
    ''' </summary>
    Dim arrLocationIDs() As Long ' displayed group
    ' this is the add shopping list screen
    ' pull the selected list of users, dt_shopped,ky_user_id,
    ' ch_shopping_list_desc,dt_left_store,dt_arrived_home
    ' probably only one record
    Private Sub frmIMSH002_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sizes the form to match the main menu form and pins it to the top-left corner, taking
        ' the same icon.
        On Error Resume Next
        Me.WindowState = FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon
    End Sub
    Private Sub frmIMSH002_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Runs each time the form becomes active, including each return from another form, so
        ' every visit starts again from the default sub-country with all lower selections cleared.
        On Error Resume Next
        pszErrorText = "H002-01 activated at = " & Now()
        WriteDiagnostics()
        txtMessage.Text = ""
        pszH002Subcountry = pszDefaultSubCountry
        txtSubCountry.Text = pszDefaultSubCountry
        pszH002City = ""
        pszH002County = ""
        ' compute datatip colors from pintEnabledRed/Green/Blue
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        Me.BackColor = frmIMSH000.BackColor
        lblCities.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblCounty.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblDesc.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblLocations.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblSubCountry.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lstCities.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstCounties.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstLocations.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstStates.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtAdd.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtDescription.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        ' disabled datatip Messages/info/prompts
        txtCity.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtCounty.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtLocation.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtSubCountry.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        ' Refilling the states list can change its selection and fire
        ' lstStates_SelectedIndexChanged, which overwrites pszH002Subcountry with the list text;
        ' the default is therefore set again before counties are loaded for it.
        FillTheStateList()
        pszH002Subcountry = pszDefaultSubCountry
        txtSubCountry.Text = pszDefaultSubCountry
        FillTheCountyList()
        txtCounty.Text = ""
        txtCity.Text = ""
        lstCities.Items.Clear()
        txtLocation.Text = ""
        lstLocations.Items.Clear()
        txtDescription.Text = ""
        ' The add controls stay disabled until a location row is picked.
        txtAdd.Enabled = False
        picAdd.Enabled = False
        ' Under Resume Next, Err keeps the last error raised by any step above, so a single check
        ' logs it once.
        If Err.Number <> 0 Then
            pszErrorText = "H002-03 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    Private Sub FillTheStateList()
        On Error Resume Next
        lstStates.Items.Clear()
        txtMessage.Text = ""
        OpenLocalDatabaseConnection()
        ' OpenLocalDatabaseConnection reports failure through pszDatabaseStatus; "none" leaves the
        ' list empty and skips the query.
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        ' OleDb placeholders are positional, so each "?" is bound by the order of AddWithValue
        ' calls, not by the name given.
        pszSQL = "SELECT ch_sub_country_name FROM tblSubCountries "
        pszSQL = pszSQL & "WHERE cc_country = ? "
        pszSQL = pszSQL & "ORDER BY ch_sub_country_name"
        Dim Command84 As OleDbCommand = New OleDbCommand(pszSQL, cn)
        Command84.Parameters.AddWithValue("?", If(pszDefaultCountry, ""))
        Dim reader84 As OleDbDataReader = Command84.ExecuteReader()
        ' Checked straight after ExecuteReader because Resume Next would otherwise carry on with
        ' no reader.
        If Err.Number <> 0 Then
            pszErrorText = "H002-06 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H002-06 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        ' An empty result is not an error number; it is only reported in txtMessage and the log,
        ' leaving the list empty.
        If reader84.HasRows = True Then
            Do While reader84.Read()
                lstStates.Items.Add(Trim(reader84.Item(0).ToString))
                ' The first failure while reading stops the loop; items already added stay in the
                ' list.
                If Err.Number <> 0 Then
                    pszErrorText = "H002-09 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H002-09 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            pszErrorText = "H002-12 no subcountries for this country " & pszDefaultCountry
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H002-12 " & pszSQL
            WriteDiagnostics()
        End If
        reader84.Close()
        cn.Close()
        ' Catches errors raised while closing the reader or the connection.
        If Err.Number <> 0 Then
            pszErrorText = "H002-15 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    Private Sub lstStates_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstStates.SelectedIndexChanged
        On Error Resume Next
        ' Text is empty when the selection is cleared, so the county query then looks for an empty
        ' state name.
        pszH002Subcountry = Trim(lstStates.Text)
        txtSubCountry.Text = Trim(lstStates.Text)
        FillTheCountyList()
        ' Lower levels are blanked so no county, city or location from the previous sub-country
        ' can reach the add step.
        txtCounty.Text = ""
        txtCity.Text = ""
        lstCities.Items.Clear()
        txtLocation.Text = ""
        lstLocations.Items.Clear()
        txtDescription.Text = ""
        txtAdd.Enabled = False
        picAdd.Enabled = False
        If Err.Number <> 0 Then
            pszErrorText = "H002-18 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    Private Sub FillTheCountyList()
        On Error Resume Next
        txtMessage.Text = ""
        lstCounties.Items.Clear()
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        ' Counties are matched by their ch_state column against the chosen sub-country name,
        ' sorted by name.
        pszSQL = "SELECT ch_county FROM tblCounties "
        pszSQL = pszSQL & "WHERE ch_state = ? "
        pszSQL = pszSQL & "ORDER BY ch_county"
        Dim Command85 As OleDbCommand = New OleDbCommand(pszSQL, cn)
        Command85.Parameters.AddWithValue("?", If(pszH002Subcountry, ""))
        Dim reader85 As OleDbDataReader = Command85.ExecuteReader()
        If Err.Number <> 0 Then
            pszErrorText = "H002-021 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H002-021 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If reader85.HasRows = True Then
            Do While reader85.Read()
                lstCounties.Items.Add(Trim(reader85.Item(0).ToString))
                If Err.Number <> 0 Then
                    pszErrorText = "H002-024 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H002-024 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            pszErrorText = "H002-027 No counties found for this state " & pszH002Subcountry
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H002-027 " & pszSQL
            WriteDiagnostics()
            ' Clears Err so the closing check reports only errors from closing, not anything left
            ' over before the empty result.
            Err.Clear()
        End If
        reader85.Close()
        cn.Close()
        If Err.Number <> 0 Then
            pszErrorText = "H002-030 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    Private Sub lstCounties_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCounties.SelectedIndexChanged
        On Error Resume Next
        txtMessage.Text = ""
        ' Storing the county before FillTheCityList matters, since that routine reads
        ' pszH002County as its parameter.
        pszH002County = Trim(lstCounties.Text)
        txtCounty.Text = Trim(lstCounties.Text)
        txtCity.Text = ""
        FillTheCityList()
        txtLocation.Text = ""
        lstLocations.Items.Clear()
        txtDescription.Text = ""
        txtAdd.Enabled = False
        picAdd.Enabled = False
        If Err.Number <> 0 Then
            pszErrorText = "H002-33 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    Private Sub FillTheCityList()
        On Error Resume Next
        lstCities.Items.Clear()
        txtMessage.Text = ""
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        ' Cities are matched on county name alone and sorted by name.
        pszSQL = "SELECT ch_city FROM tblCities "
        pszSQL = pszSQL & "WHERE ch_county = ? "
        pszSQL = pszSQL & "ORDER BY ch_city"
        Dim Command86 As OleDbCommand = New OleDbCommand(pszSQL, cn)
        Command86.Parameters.AddWithValue("?", If(pszH002County, ""))
        Dim reader86 As OleDbDataReader = Command86.ExecuteReader()
        If Err.Number <> 0 Then
            pszErrorText = "H002-036 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H002-036 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If reader86.HasRows = True Then
            Do While reader86.Read()
                lstCities.Items.Add(Trim(reader86.Item(0).ToString))
                If Err.Number <> 0 Then
                    pszErrorText = "H002-039 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H002-039 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            pszErrorText = "H002-042 No cities found for county = " & pszH002County
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H002-042 " & pszSQL
            WriteDiagnostics()
            ' Same reason as in FillTheCountyList: only close errors should reach the final check.
            Err.Clear()
        End If
        reader86.Close()
        cn.Close()
        If Err.Number <> 0 Then
            pszErrorText = "H002-045 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    Private Sub lstCities_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCities.SelectedIndexChanged
        On Error Resume Next
        txtMessage.Text = ""
        ' The city must be stored before FillTheLocationsList, which uses state, county and city
        ' together.
        pszH002City = Trim(lstCities.Text)
        txtCity.Text = Trim(lstCities.Text)
        FillTheLocationsList()
        txtLocation.Text = ""
        txtDescription.Text = ""
        txtAdd.Enabled = False
        picAdd.Enabled = False
        If Err.Number <> 0 Then
            pszErrorText = "H002-48 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    Private Sub FillTheLocationsList()
        On Error Resume Next
        lstLocations.Items.Clear()
        txtMessage.Text = ""
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        ' The three "?" markers bind in order to state, county and city, matching the three
        ' AddWithValue calls below; the date window and user id are joined into the text instead.
        pszSQL = "SELECT ch_location_desc,ky_location_id FROM tblLocations "
        pszSQL = pszSQL & "WHERE ch_location_state = ? "
        pszSQL = pszSQL & "AND ch_location_county = ? "
        pszSQL = pszSQL & "AND ch_location_city = ? "
        ' DateLiteral output is wrapped in # marks, the Access date-literal form, so only
        ' locations whose start is on or before now and whose end is on or after now appear.
        pszSQL = pszSQL & "AND dt_start <= #" & DateLiteral(Now()) & "# "
        ' Restricts locations to the logged-in user.
        pszSQL = pszSQL & "AND dt_end >= #" & DateLiteral(Now()) & "# AND ky_user_id = " & pintLoggedUserID
        pszSQL = pszSQL & " ORDER BY ch_location_desc"
        Dim Command87 As OleDbCommand = New OleDbCommand(pszSQL, cn)
        Command87.Parameters.AddWithValue("?", If(pszH002Subcountry, ""))
        Command87.Parameters.AddWithValue("?", If(pszH002County, ""))
        Command87.Parameters.AddWithValue("?", If(pszH002City, ""))
        Dim reader87 As OleDbDataReader = Command87.ExecuteReader()
        If Err.Number <> 0 Then
            pszErrorText = "H002-051 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H002-051 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        ' Restarting at 0 makes the array refill from its first slot. For example, three rows
        ' leave items 0..2 in lstLocations, arrLocationIDs(0..2) holding their keys, and
        ' pintH002Index at 3.
        pintH002Index = 0
        If reader87.HasRows = True Then
            Do While reader87.Read()
                lstLocations.Items.Add(Trim(reader87.Item(0).ToString))
                ' ReDim Preserve grows the array to index pintH002Index while keeping the keys
                ' already stored.
                ReDim Preserve arrLocationIDs(pintH002Index)
                ' The key arrives as text and is converted with CLng; a value that cannot convert
                ' raises an error caught just below.
                arrLocationIDs(pintH002Index) = CLng(reader87.Item(1).ToString)
                pintH002Index = pintH002Index + 1
                If Err.Number <> 0 Then
                    pszErrorText = "H002-054 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H002-054 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            pszErrorText = "H002-057 No locations found for this city = " & pszH002City
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H002-057 " & pszSQL
            WriteDiagnostics()
            ' Clears Err for the same reason as in the other Fill routines.
            Err.Clear()
        End If
        reader87.Close()
        cn.Close()
        If Err.Number <> 0 Then
            pszErrorText = "H002-060 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    Private Sub lstLocations_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstLocations.SelectedIndexChanged
        On Error Resume Next
        ' Refilling the list clears it and fires this handler with index -1; returning here keeps
        ' -1 from indexing arrLocationIDs.
        If lstLocations.SelectedIndex < 0 Then Exit Sub
        txtMessage.Text = ""
        ' Uses the shared index to turn the visible row into its location key, relying on the
        ' array built in FillTheLocationsList.
        pintH002LocationID = arrLocationIDs(lstLocations.SelectedIndex)
        txtLocation.Text = Trim(lstLocations.Text)
        ' Choosing a location is the only place the add controls are switched on.
        txtAdd.Enabled = True
        picAdd.Enabled = True
        If Err.Number <> 0 Then
            pszErrorText = "H002-063 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    Private Sub txtAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAdd.Click
        ' The text box acts as a button and forwards to the picture-box handler, so both controls
        ' run the same code.
        picAdd_Click(picAdd, New System.EventArgs())
    End Sub
    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        ' Forwards to the picture-box handler so text and picture behave the same.
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub
    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
        ' Forwards to the picture-box handler so text and picture behave the same.
        picPrior_Click(picPrior, New System.EventArgs())
    End Sub
    Private Sub picAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picAdd.Click
        On Error Resume Next
        txtMessage.Text = ""
        ' CleanTheString works on the shared pszCleanString, so the description is copied in,
        ' cleaned, and written back to the box so later queries use the cleaned text.
        pszCleanString = Trim(txtDescription.Text)
        CleanTheString()
        txtDescription.Text = pszCleanString
        ' A description that is empty after trimming and cleaning is refused before any database
        ' work.
        If Len(Trim(txtDescription.Text)) < 1 Then
            pszErrorText = "H002-66 description must be at least 1 character "
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            Exit Sub
        End If
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        ' Looks for a list owned by this user with the same description; the user id is joined
        ' into the text while the description is bound to the single "?".
        pszSQL = "SELECT ky_shopping_list_id FROM tblShoppingLists "
        pszSQL = pszSQL & "WHERE ky_user_id = " & pintLoggedUserID & " "
        pszSQL = pszSQL & "AND ch_shopping_list_desc = ? "
        Dim Command88 As OleDbCommand = New OleDbCommand(pszSQL, cn)
        Command88.Parameters.AddWithValue("?", Trim(txtDescription.Text))
        Dim reader88 As OleDbDataReader = Command88.ExecuteReader()
        If Err.Number <> 0 Then
            pszErrorText = "H002-069 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H002-069 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        ' Any matching row counts as a duplicate, and nothing is inserted.
        If reader88.HasRows = True Then
            pszErrorText = "H002-072 this description already exists for this user"
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H002-072 " & pszSQL
            WriteDiagnostics()
            reader88.Close()
            cn.Close()
            Exit Sub
        End If
        ' The reader is closed before running a second command on the same connection.
        reader88.Close()
        ' The new row takes the logged user, the chosen location and the description, with the
        ' date literal #12/31/9999# in all three date columns.
        pszSQL = "INSERT INTO tblShoppingLists(dt_shopped,ky_user_id,ky_location_id,"
        pszSQL = pszSQL & "ch_shopping_list_desc,dt_left_store,dt_arrived_home) VALUES ("
        pszSQL = pszSQL & "#12/31/9999#," & pintLoggedUserID & ","
        pszSQL = pszSQL & pintH002LocationID & ",?,"
        pszSQL = pszSQL & "#12/31/9999#,#12/31/9999#)"
        Command88 = New OleDbCommand(pszSQL, cn)
        Command88.Parameters.AddWithValue("?", Trim(txtDescription.Text))
        ' ExecuteNonQuery returns the affected row count; it is only stored, and
        ' FillTheLocationsList resets the field before reusing it.
        pintH002Index = Command88.ExecuteNonQuery()
        If Err.Number <> 0 Then
            pszErrorText = "H002-75 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H002-75 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        ' Disabling stops a second add of the same form state until another location row is
        ' selected.
        picAdd.Enabled = False
        txtAdd.Enabled = False
        txtMessage.Text = "H002-78 add successful"
        cn.Close()
    End Sub
    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        ' Hiding rather than closing keeps this instance alive and avoids the Closing handler,
        ' which would call EndTheApp; the next Show raises Activated and resets the screen.
        Me.Hide()
        frmIMSH000.Show()
    End Sub
    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
        Me.Hide()
        frmIMSH001.Show()
    End Sub
    Private Sub frmIMSH002_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Any attempt to close this form calls EndTheApp; the Cancel flag round-trips through a
        ' Short (True becomes -1, which converts back to True) and is written back unchanged.
        Dim Cancel As Short = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub
    Private Sub frmIMSH002_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
        On Error Resume Next
        ' A right-click on the form surface opens frmIMSH025 with this form's name and caption put
        ' in its txtFrom box.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H002-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub
End Class
