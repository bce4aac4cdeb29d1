''' <summary>
''' Maintains the logged-in user's saved locations, picked through a chain of list boxes: state,
''' then county, then city, then the active locations in that city. Each selection handler stores
''' its trimmed choice in a form field, clears everything below it and calls the loader for the next
''' level, so the fields always hold the current path used as query parameters. The locations loader
''' fills lstAddresses and arrLocationIDs in one loop, so a list position maps to a database ID. Add
''' inserts an open-ended row, Update renames the selected row, and Delete end-dates it. Add and
''' Update first refuse a description the user already has on another row.
''' </summary>
Public Class frmIMSH030
    ''' <summary>
    ''' Next free slot in arrLocationIDs while the locations list is loading, which makes it equal
    ''' to the number of rows loaded so far. Add also stores the affected-row count here, and the
    ''' locations loader resets it to zero before reuse.
    ''' </summary>
    Dim pintH030Index As Integer
    ''' <summary>
    ''' ky_location_id of the row picked in lstAddresses. Only the address selection handler sets
    ''' it, and Delete and Update write it straight into their WHERE clauses.
    ''' </summary>
    Dim pintH030LocationID As Long
    ''' <summary>
    ''' Selected city, county and state, trimmed. Together they are the filter values for the
    ''' loaders and the column values for a new row. Activated resets city and county to empty and
    ''' state to the default.
    ''' </summary>
    Dim pszH030City As String
    Dim pszH030County As String
    Dim pszH030Subcountry As String
    ''' <summary>
    ''' Parallel to lstAddresses: element i holds the ID of list item i. It grows one slot per row
    ''' and is not shrunk on reload. Entries past the current item count are left over but never
    ''' reached, because SelectedIndex stays below the item count.
    ''' </summary>
    Dim arrLocationIDs() As Long

    '***************************************************************
    '*  form load
    '***************************************************************
    Private Sub frmIMSH030_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' No Err check follows, so a failure while sizing is ignored and the form shows with
        ' whatever settings succeeded.
        On Error Resume Next

        ' Places the form at the top-left corner with the same size and icon as frmIMSH000.
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon
    End Sub

    '***************************************************************
    '*  form activate
    '***************************************************************
    Private Sub frmIMSH030_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Resume Next lets every step below run even after one fails. The single Err test at the
        ' end reports an error raised anywhere in between.
        On Error Resume Next

        ' Each message carries an H030-nn code that identifies the point in this form that
        ' produced it. The text is placed in the shared pszErrorText before each WriteDiagnostics
        ' call.
        pszErrorText = "H030-01 activated at = " & CStr(Now)
        WriteDiagnostics()

        'initialize form
        txtMessage.Text = ""
        ' Activated fires every time the form regains focus, not only the first time, so the whole
        ' selection chain goes back to the default state on each activation. The state must be
        ' assigned before FillTheCountyList runs, because that query filters on this field.
        pszH030Subcountry = pszDefaultSubCountry
        txtSubCountry.Text = pszDefaultSubCountry
        pszH030City = ""
        pszH030County = ""

        'set colors

        'menu backcolor
        txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        'form back color
        Me.BackColor = frmIMSH000.BackColor

        'labels
        lblCities.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblCounty.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblDesc.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblAddress.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblSubCountry.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)

        'enabled controls
        lstCities.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstCounties.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstAddresses.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstStates.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)


        txtAdd.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtAddress.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtCity.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtDelete.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtDescription.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtUpdate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        'disabled textboxes
        txtCounty.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtSubCountry.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        'fill the state list box
        FillTheStateList()
        ' Because the state field already holds the default, the county list opens showing that
        ' state's counties without the user picking a state.
        FillTheCountyList()

        'clear the perent associations
        txtCounty.Text = ""
        txtCity.Text = ""
        lstCities.Items.Clear()

        txtAddress.Text = ""
        lstAddresses.Items.Clear()
        txtDescription.Text = ""

        ' Nothing can be added until a city is picked, and nothing can be updated or deleted until
        ' a location is picked. The matching selection handlers turn these buttons on again.
        txtAdd.Enabled = False
        picAdd.Enabled = False
        txtDelete.Enabled = False
        picDelete.Enabled = False
        txtUpdate.Enabled = False
        picUpdate.Enabled = False

        If Err.Number <> 0 Then
            pszErrorText = "H030-03 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    '*********************************************************
    '*  fill the state list box
    '*********************************************************
    Private Sub FillTheStateList()
        ' Fills lstStates with state names for pszDefaultCountry, sorted by name. The county, city
        ' and locations loaders below follow the same pattern: clear, open, query, check, read,
        ' close.
        On Error Resume Next

        Dim cmd As OleDb.OleDbCommand
        Dim rdr As OleDb.OleDbDataReader

        'clear the state list
        lstStates.Items.Clear()
        txtMessage.Text = ""

        OpenLocalDatabaseConnection()
        ' With no database the routine leaves the list empty and shows no message.
        If pszDatabaseStatus = "none" Then Exit Sub

        'build the SQL
        pszSQL = "SELECT ch_sub_country_name FROM tblSubCountries "
        pszSQL = pszSQL & "WHERE cc_country = ? "
        pszSQL = pszSQL & "ORDER BY ch_sub_country_name"

        'get the data
        cmd = New OleDb.OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("@country", pszDefaultCountry)
        rdr = cmd.ExecuteReader()

        ' If ExecuteReader failed, rdr was never assigned. The routine therefore leaves before
        ' touching it, closing the connection here because the normal close at the end is skipped.
        If Err.Number <> 0 Then
            pszErrorText = "H030-06 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H030-06 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        'check for data
        If Not rdr.HasRows Then
            pszErrorText = "H030-12 no subcountries for this country " & pszDefaultCountry
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H030-12 " & pszSQL
            WriteDiagnostics()
        Else
            'got the data
            Do While rdr.Read()
                'add the state to the list
                lstStates.Items.Add(Trim(rdr.Item(0).ToString))
                ' Testing inside the loop stops the load at the first failing row. Names already
                ' added remain in the list.
                If Err.Number <> 0 Then
                    pszErrorText = "H030-09 " & CStr(Err.Number) & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H030-09 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        End If

        ' The reader closes before the connection. This also runs after the loop ends early.
        rdr.Close()
        cn.Close()

        If Err.Number <> 0 Then
            pszErrorText = "H030-15 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    '*********************************************************
    '*  state selected
    '*********************************************************
    Private Sub lstStates_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstStates.SelectedIndexChanged
        On Error Resume Next

        ' lstStates.Text is the selected item's text. The trimmed copy must be stored before
        ' FillTheCountyList, which reads it as the filter.
        pszH030Subcountry = Trim(lstStates.Text)
        txtSubCountry.Text = Trim(lstStates.Text)

        'clear the perent associations
        FillTheCountyList()
        txtCounty.Text = ""
        txtCity.Text = ""
        lstCities.Items.Clear()

        txtAddress.Text = ""
        lstAddresses.Items.Clear()
        txtDescription.Text = ""

        txtAdd.Enabled = False
        picAdd.Enabled = False

        If Err.Number <> 0 Then
            pszErrorText = "H030-18 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    '****************************************************************
    '*  fill list box
    '****************************************************************
    Private Sub FillTheCountyList()
        ' Loads lstCounties with every county whose ch_state matches pszH030Subcountry, sorted by
        ' name.
        On Error Resume Next

        Dim cmd As OleDb.OleDbCommand
        Dim rdr As OleDb.OleDbDataReader

        'clear the message box
        txtMessage.Text = ""

        'clear the list
        lstCounties.Items.Clear()

        'open the database
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub

        'build the SQL
        pszSQL = "SELECT ch_county FROM tblCounties "
        pszSQL = pszSQL & "WHERE ch_state = ? "
        pszSQL = pszSQL & "ORDER BY ch_county"

        'get the data
        cmd = New OleDb.OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("@state", pszH030Subcountry)
        rdr = cmd.ExecuteReader()

        If Err.Number <> 0 Then
            pszErrorText = "H030-21 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H030-21 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        'check for data
        If Not rdr.HasRows Then
            pszErrorText = "H030-27 No counties found for this state " & pszH030Subcountry
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H030-27 " & pszSQL
            WriteDiagnostics()
            ' Resets Err so the closing check only reports a failure from closing the reader or
            ' connection.
            Err.Clear()
        Else
            'got the data
            Do While rdr.Read()
                'add the county to the list
                lstCounties.Items.Add(Trim(rdr.Item(0).ToString))
                If Err.Number <> 0 Then
                    pszErrorText = "H030-24 " & CStr(Err.Number) & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H030-24 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        End If

        'close the database
        rdr.Close()
        cn.Close()

        If Err.Number <> 0 Then
            pszErrorText = "H030-30 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    '****************************************************************
    ' county selected
    '****************************************************************
    Private Sub lstCounties_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCounties.SelectedIndexChanged
        On Error Resume Next

        'initailize
        txtMessage.Text = ""

        ' The county is stored before FillTheCityList, which filters on it.
        pszH030County = Trim(lstCounties.Text)
        txtCounty.Text = Trim(lstCounties.Text)

        'clear the perent associations
        txtCity.Text = ""
        ' FillTheCityList clears lstCities itself, so this handler does not clear that list
        ' separately, unlike the state handler.
        FillTheCityList()

        txtAddress.Text = ""
        lstAddresses.Items.Clear()
        txtDescription.Text = ""

        txtAdd.Enabled = False
        picAdd.Enabled = False

        If Err.Number <> 0 Then
            pszErrorText = "H030-33 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    '****************************************************************
    '*  fill list box
    '****************************************************************
    Private Sub FillTheCityList()
        ' Loads lstCities with the cities whose ch_county equals pszH030County, sorted by name.
        On Error Resume Next

        Dim cmd As OleDb.OleDbCommand
        Dim rdr As OleDb.OleDbDataReader

        'clear the list
        lstCities.Items.Clear()
        txtMessage.Text = ""

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub

        'build the SQL
        pszSQL = "SELECT ch_city FROM tblCities "
        pszSQL = pszSQL & "WHERE ch_county = ? "
        pszSQL = pszSQL & "ORDER BY ch_city"

        'get the data
        cmd = New OleDb.OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("@county", pszH030County)
        rdr = cmd.ExecuteReader()

        If Err.Number <> 0 Then
            pszErrorText = "H030-36 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H030-36 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        'check for data
        If Not rdr.HasRows Then
            pszErrorText = "H030-42 No cities found for county = " & pszH030County
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H030-42 " & pszSQL
            WriteDiagnostics()
            Err.Clear()
        Else
            'got the data
            Do While rdr.Read
                'add the city to the list
                lstCities.Items.Add(Trim(rdr.Item(0).ToString))
                If Err.Number <> 0 Then
                    pszErrorText = "H030-39 " & CStr(Err.Number) & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H030-39 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        End If
        rdr.Close()
        cn.Close()

        If Err.Number <> 0 Then
            pszErrorText = "H030-45 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    '*********************************************************
    '*  city selected
    '*********************************************************
    Private Sub lstCities_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCities.SelectedIndexChanged
        On Error Resume Next

        txtMessage.Text = ""

        ' The city completes the state, county and city triple that FillTheLocationsList filters
        ' on.
        pszH030City = Trim(lstCities.Text)
        txtCity.Text = Trim(lstCities.Text)

        'fill the locations list
        FillTheLocationsList()

        txtAddress.Text = ""
        txtDescription.Text = ""
        ' Add becomes available once a city is chosen, because an insert needs all three place
        ' values.
        txtAdd.Enabled = True
        picAdd.Enabled = True

        If Err.Number <> 0 Then
            pszErrorText = "H030-48 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    '*******************************************************
    ' fill list
    '*******************************************************
    Private Sub FillTheLocationsList()
        ' Lists the active locations for the selected state, county and city, sorted by
        ' description. Each row's ID is stored in arrLocationIDs at the same position as its text
        ' in lstAddresses.
        On Error Resume Next

        Dim cmd As OleDb.OleDbCommand
        Dim rdr As OleDb.OleDbDataReader

        'clear the list
        lstAddresses.Items.Clear()
        txtMessage.Text = ""

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub

        'build the SQL
        pszSQL = "SELECT ch_location_desc,ky_location_id FROM tblLocations "
        pszSQL = pszSQL & "WHERE ch_location_state = ? "
        pszSQL = pszSQL & "AND ch_location_county = ? "
        pszSQL = pszSQL & "AND ch_location_city = ? "
        ' Only rows whose date window holds the current moment are listed, so deleted rows are
        ' left out. Now is written as text inside # delimiters, in month-first date format.
        pszSQL = pszSQL & "AND dt_start <= #" & DateLiteral(Now) & "# "
        pszSQL = pszSQL & "AND dt_end >= #" & DateLiteral(Now) & "# "
        pszSQL = pszSQL & "ORDER BY ch_location_desc"

        'get the data
        cmd = New OleDb.OleDbCommand(pszSQL, cn)
        ' The three values are added in the order of the three ? marks: state, then county, then
        ' city. The date bounds are concatenated into the SQL text rather than bound, so only
        ' three parameters exist.
        cmd.Parameters.AddWithValue("@state", pszH030Subcountry)
        cmd.Parameters.AddWithValue("@county", pszH030County)
        cmd.Parameters.AddWithValue("@city", pszH030City)
        rdr = cmd.ExecuteReader()

        If Err.Number <> 0 Then
            pszErrorText = "H030-51 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H030-51 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        'reset pintH030Index
        pintH030Index = 0

        'check for data
        If Not rdr.HasRows Then
            pszErrorText = "H030-57 No locations found for this city = " & pszH030City
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H030-57 " & pszSQL
            WriteDiagnostics()
            Err.Clear()
        Else
            'got the data
            Do While rdr.Read
                'add the location to the list
                lstAddresses.Items.Add(Trim(rdr.Item(0).ToString))

                're-dim the location ID array
                ReDim Preserve arrLocationIDs(pintH030Index)
                ' Column 1 is ky_location_id, following the order in the SELECT.
                arrLocationIDs(pintH030Index) = CLng(rdr.Item(1).ToString)

                'increment the list
                pintH030Index = pintH030Index + 1
                If Err.Number <> 0 Then
                    pszErrorText = "H030-54 " & CStr(Err.Number) & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H030-54 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        End If
        rdr.Close()
        cn.Close()

        If Err.Number <> 0 Then
            pszErrorText = "H030-58 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    '*********************************************************
    '*  select an address
    '*********************************************************
    Private Sub lstAddresses_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstAddresses.SelectedIndexChanged
        On Error Resume Next

        txtMessage.Text = ""
        ' The list position is mapped to its ID here. When nothing is selected, SelectedIndex is
        ' -1, so Update and Delete are disabled and no lookup is made.
        If lstAddresses.SelectedIndex < 0 Then
            txtUpdate.Enabled = False
            picUpdate.Enabled = False
            picDelete.Enabled = False
            txtDelete.Enabled = False
            Exit Sub
        End If
        ' The mapping holds only while lstAddresses keeps the order in which items were added. If
        ' the list sorted its items itself, positions would no longer match arrLocationIDs.
        pintH030LocationID = arrLocationIDs(lstAddresses.SelectedIndex)
        ' Only the address box is filled. txtDescription is left as typed, and Update saves that
        ' text as the new description.
        txtAddress.Text = Trim(lstAddresses.Text)
        txtUpdate.Enabled = True
        picUpdate.Enabled = True
        picDelete.Enabled = True
        txtDelete.Enabled = True

        If Err.Number <> 0 Then
            pszErrorText = "H030-59 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    '*********************************************************
    '* text boxes
    '*********************************************************
    Private Sub txtAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAdd.Click
        ' Each caption text box forwards its click to the matching picture box handler. In this
        ' form every caption is enabled and disabled together with its picture.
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

    '***********************************************************
    '* add data to database
    '***********************************************************
    Private Sub picAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picAdd.Click
        On Error Resume Next

        Dim cmd As OleDb.OleDbCommand
        Dim rdr As OleDb.OleDbDataReader

        'clear the error message
        txtMessage.Text = ""

        'clean the string
        pszCleanString = Trim(txtDescription.Text)
        CleanTheString()
        txtDescription.Text = pszCleanString

        'make sure the description is at least 1 char
        If Len(Trim(txtDescription.Text)) < 1 Then
            pszErrorText = "H030-60 description must be at least 1 character "
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            Exit Sub
        End If

        txtMessage.Text = ""
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub

        'build the SQL
        pszSQL = "SELECT ky_location_id FROM tblLocations "
        pszSQL = pszSQL & "WHERE ky_user_id = " & CStr(pintLoggedUserID) & " "
        pszSQL = pszSQL & "AND ch_location_desc = ? "

        'get the data
        cmd = New OleDb.OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("@desc", Trim(txtDescription.Text))
        rdr = cmd.ExecuteReader()

        If Err.Number <> 0 Then
            pszErrorText = "H030-62 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H030-62 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        'make sure this location description is not already here
        If rdr.HasRows Then
            pszErrorText = "H030-64 this description already exists for this user"
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H030-64 " & pszSQL
            WriteDiagnostics()
            rdr.Close()
            cn.Close()
            Exit Sub
        End If

        ' The reader must be closed before the same connection runs the INSERT, because an OleDb
        ' connection cannot run a second command while a reader is open.
        rdr.Close()

        'build the SQL
        pszSQL = "INSERT INTO tblLocations(dt_end,ky_user_id,dt_start,ch_location_state,"
        pszSQL = pszSQL & "ch_location_URL,ch_location_city,ch_location_county,"
        pszSQL = pszSQL & "ch_location_desc,ch_location_street) VALUES (#12/31/9999#,"
        pszSQL = pszSQL & CStr(pintLoggedUserID) & ",#" & DateLiteral(Now) & "#,?"
        pszSQL = pszSQL & ",' ',?,?"
        pszSQL = pszSQL & ",?,' ')"

        'insert the record
        cmd = New OleDb.OleDbCommand(pszSQL, cn)
        ' The four ? marks in VALUES correspond to state, city, county and description, so these
        ' calls must stay in that order. Swapping them would store the values in the wrong
        ' columns.
        cmd.Parameters.AddWithValue("@state", Trim(pszH030Subcountry))
        cmd.Parameters.AddWithValue("@city", Trim(pszH030City))
        cmd.Parameters.AddWithValue("@county", Trim(pszH030County))
        cmd.Parameters.AddWithValue("@desc", Trim(txtDescription.Text))
        ' ExecuteNonQuery returns the number of rows inserted.
        pintH030Index = cmd.ExecuteNonQuery
        If Err.Number <> 0 Then
            pszErrorText = "H030-69 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H030-69 " & pszSQL
            WriteDiagnostics()
        Else
            'disable the add button
            picAdd.Enabled = False
            txtAdd.Enabled = False
            txtMessage.Text = "H030-72 add successful"
        End If

        'close the database
        cn.Close()

        'redisplay the list
        Dim pszH030Message As String = txtMessage.Text
        FillTheLocationsList()
        If txtMessage.Text = "" Then txtMessage.Text = pszH030Message

    End Sub

    '***************************************************
    '*  delete this address from the database
    '***************************************************
    Private Sub picDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picDelete.Click
        On Error Resume Next

        Dim cmd As OleDb.OleDbCommand
        Dim Response As String

        'clear the error message
        txtMessage.Text = ""
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub

        'backdate by 1 minute to kill this row
        Response = DateLiteral(DateAdd(DateInterval.Minute, -1, Now))

        'build the SQL
        pszSQL = "UPDATE tblLocations SET dt_end = #" & Response & "# "
        ' Uses the ID from the most recent address selection.
        pszSQL = pszSQL & "WHERE ky_location_id = " & CStr(pintH030LocationID)

        'update the record
        cmd = New OleDb.OleDbCommand(pszSQL, cn)
        cmd.ExecuteNonQuery()
        If Err.Number <> 0 Then
            pszErrorText = "H030-75 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H030-75 " & pszSQL
            WriteDiagnostics()
        Else
            'indicate successful delete
            pszErrorText = "H030-78 Location ID " & CStr(pintH030LocationID) & " deleted"
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
        End If

        'close the database
        cn.Close()

        'redisplay the list
        Dim pszH030Message As String = txtMessage.Text
        ' The reload clears the message box, so the delete outcome is restored when the reload
        ' shows nothing of its own.
        FillTheLocationsList()
        If txtMessage.Text = "" Then txtMessage.Text = pszH030Message

    End Sub

    '*************************************************************
    '*  back to menu
    '*************************************************************
    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        ' Hide keeps this form and its fields alive and does not raise Closing, so EndTheApp is
        ' not called when returning to the menu.
        Me.Hide()
        frmIMSH000.Show()
    End Sub

    '***********************************************************
    '  update a location in the database
    '***********************************************************
    Private Sub picUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picUpdate.Click
        ' Renames the selected location, applying the same cleaning and non-empty rule as Add.
        On Error Resume Next

        Dim cmd As OleDb.OleDbCommand
        Dim rdr As OleDb.OleDbDataReader

        txtMessage.Text = ""

        'clean the string
        pszCleanString = Trim(txtDescription.Text)
        CleanTheString()
        txtDescription.Text = pszCleanString

        'check the length of the location description
        If Len(Trim(txtDescription.Text)) < 1 Then
            'description not given
            pszErrorText = "H030-81 description must be at least 1 character "
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            Exit Sub
        End If

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub

        'check for unique description
        'select the row from the location table
        pszSQL = "SELECT ky_location_id FROM tblLocations "
        pszSQL = pszSQL & "WHERE ky_user_id = " & CStr(pintLoggedUserID) & " "
        pszSQL = pszSQL & "AND ch_location_desc = ? "
        pszSQL = pszSQL & "AND ky_location_id <> " & CStr(pintH030LocationID)

        'get the data
        cmd = New OleDb.OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("@desc", Trim(txtDescription.Text))
        rdr = cmd.ExecuteReader()

        If Err.Number <> 0 Then
            pszErrorText = "H030-84 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H030-84 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        'check for data
        If rdr.HasRows Then
            pszErrorText = "H030-87 this description already exists for this user"
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H030-87 " & pszSQL
            WriteDiagnostics()
            rdr.Close()
            cn.Close()
            Exit Sub
        End If

        rdr.Close()

        'build the SQL for the update
        pszSQL = "UPDATE tblLocations SET ch_location_desc = ? "
        pszSQL = pszSQL & "WHERE ky_location_id = " & CStr(pintH030LocationID)

        'update database
        cmd = New OleDb.OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("@desc", Trim(txtDescription.Text))
        cmd.ExecuteNonQuery()

        If Err.Number <> 0 Then
            pszErrorText = "H030-90 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H030-90 " & pszSQL
            WriteDiagnostics()
        Else
            'indicate successful update
            pszErrorText = "H030-93 Location ID " & CStr(pintH030LocationID) & " updated"
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
        End If

        'close the database
        cn.Close()

        Dim pszH030Message As String = txtMessage.Text
        ' The update outcome is kept visible across the reload in the same way as for Add and
        ' Delete.
        FillTheLocationsList()
        If txtMessage.Text = "" Then txtMessage.Text = pszH030Message

    End Sub

    '*********************************************************
    '*  close down
    '*********************************************************
    Private Sub frmIMSH030_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Cancel makes a round trip through a Short (False is 0, True is -1) and converts back to
        ' the same Boolean. The close therefore proceeds or not exactly as before EndTheApp ran.
        Dim Cancel As Short = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub

    '**************************************************************
    '*  help
    '**************************************************************
    Private Sub frmIMSH030_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        On Error Resume Next

        ' A right-click on the form's own surface opens the help form, with txtFrom filled with
        ' this form's name and caption.
        If e.Button = MouseButtons.Right Then

            '*  popup the help form
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H030-96 " & CStr(Err.Number) & " " & Err.Description
                WriteDiagnostics()
            End If
        End If

    End Sub

End Class
