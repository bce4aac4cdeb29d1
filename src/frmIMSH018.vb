' Lets the user pick a default continent, country and sub-country, save them to the user's
' preference row, and fill tblCountries from common codes. Each activation reloads the continent
' list, then the countries and sub-countries for the current defaults. Picking a continent refills
' the countries and clears the sub-countries, and picking a country refills the sub-countries. The
' three pszH018 fields carry the current choice between handlers, and the code arrays follow the
' list items so a list index gives the code. Each query opens the shared connection through
' OpenLocalDatabaseConnection and closes it before the next routine opens it again.
Imports System.Data.OleDb
Imports System.ComponentModel

Public Class frmIMSH018
    ''' <summary>
    ''' Row counter shared by the continent load, the country fill and the country load. The update
    ''' also stores its affected-row count here, so the value only matters inside the routine that
    ''' last set it.
    ''' </summary>
    Dim pintH018Index As Integer            ' user defined index value
    Dim pszH018ContinentCode As String      ' 2 character code for continents
    Dim pszH018CountryCode As String        ' 2 character code for countries
    Dim pszH018SubCountry As String         ' name for subcountries
    ''' <summary>
    ''' Index i holds the code for item i of lstContinents, so the list's SelectedIndex finds the
    ''' code directly; arrCountryCodes does the same for lstCountries.
    ''' </summary>
    Dim arrContinentCodes() As String       ' array containing the 2 character continent codes
    Dim arrCountryCodes() As String         ' array containing the 2 character country codes
    ' This form enables users to define the countries and sub-countries for each continent
    Private Sub frmIMSH018_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        ' Places the form at the top-left with the size, icon and colour of frmIMSH000; any
        ' failure here is only logged, as H018-00.
        On Error Resume Next
        Me.WindowState = FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon
        Me.BackColor = frmIMSH000.BackColor
        If Err.Number = 0 Then
        Else
            pszErrorText = "H018-00 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    ''' <summary>
    ''' Runs each time the form gains focus, so coming back to it drops any unsaved picks and starts
    ''' again from the stored defaults.
    ''' </summary>
    Private Sub frmIMSH018_Activated(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Activated
        On Error Resume Next
        Dim SQLcm As OleDbCommand         ' command object
        Dim dbRs As OleDbDataReader       ' result from executing the command object
        Me.WindowState = FormWindowState.Normal
        ' Records each activation in the diagnostics with the current time.
        pszErrorText = "H018-01 activated at " & Now()
        WriteDiagnostics()
        txtMessage.Text = ""
        ' Clickable items get the enabled colour; the text boxes that only show the current choice
        ' get the disabled colour.
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtUpdate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtContinent.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtCountry.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtSubCountry.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        lblContinent.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblCountry.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblSubCountry.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lstSubCountries.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstContinents.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstCountries.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        ' The defaults must be loaded before they are copied into the text boxes and the selection
        ' fields below.
        GetUserPreferences()    ' procedure in modCommon.vb
        lstContinents.Items.Clear()
        lstCountries.Items.Clear()
        lstSubCountries.Items.Clear()
        txtContinent.Text = pszDefaultContinent
        txtCountry.Text = pszDefaultCountry
        txtSubCountry.Text = pszDefaultSubCountry
        ' Starting the selection fields from the defaults lets the fills below find the saved
        ' continent and country by code and show their names.
        pszH018ContinentCode = pszDefaultContinent
        pszH018CountryCode = pszDefaultCountry
        pszH018SubCountry = pszDefaultSubCountry
        OpenLocalDatabaseConnection()   ' procedure in modCommon.vb
        ' A status of none means no connection, so the lists stay empty and no message is shown.
        If pszDatabaseStatus = "none" Then
        Else
            ' CONTINENTS
            pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
            ' OleDb binds the ? placeholders by position, so parameters must be added in the same
            ' order as they appear; the names given to them are only labels.
            pszSQL = pszSQL & "WHERE cc_common_type = 'CA' AND cc_language = ? "
            pszSQL = pszSQL & "AND cc_common_value <> 'AA' ORDER BY ch_common_desc"
            SQLcm = New OleDbCommand(pszSQL, cn)
            ' Joining an empty string turns a Nothing language into an empty string.
            SQLcm.Parameters.AddWithValue("@language", pszDefaultLanguage & "")
            dbRs = SQLcm.ExecuteReader()
            If Err.Number = 0 Then
                pintH018Index = 0
                Do While dbRs.Read
                    lstContinents.Items.Add(Trim(dbRs(0).ToString))
                    ' ReDim Preserve sets the upper bound to the current row, so the array stays
                    ' as long as the list and each code sits at its description's index; with
                    ' three rows the bounds end as 0 to 2.
                    ReDim Preserve arrContinentCodes(pintH018Index)
                    arrContinentCodes(pintH018Index) = Trim(dbRs(1).ToString)
                    ' When this row's code equals the saved default, the text box shows the
                    ' continent's name in place of the raw code set above.
                    If pszH018ContinentCode = Trim(dbRs(1).ToString) Then
                        txtContinent.Text = Trim(dbRs(0).ToString)
                    End If
                    pintH018Index = pintH018Index + 1
                    If Err.Number = 0 Then
                    Else
                        pszErrorText = "H018-06 " & Err.Number & " " & Err.Description
                        WriteDiagnostics()
                        txtMessage.Text = pszErrorText
                        pszErrorText = "H018-06 " & pszSQL
                        WriteDiagnostics()
                        ' Leaving the loop on a row error still closes the reader and runs the
                        ' fills below with what was read so far.
                        Exit Do
                    End If
                Loop
                dbRs.Close()
                ' The connection is closed here because each fill routine opens it again for
                ' itself.
                cn.Close()
                ' Countries must be filled before sub-countries. Both use the default codes still
                ' held in the pszH018 fields.
                FillTheCountries()  ' procedure below
                FillTheSubCountries()  ' procedure below
                If Err.Number = 0 Then
                Else
                    pszErrorText = "H018-09 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                End If
            Else
                ' When the continent query fails, the connection is closed and the country and
                ' sub-country lists are not filled.
                pszErrorText = "H018-03 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H018-03 " & pszSQL
                WriteDiagnostics()
                cn.Close()
            End If
        End If
    End Sub
    Private Sub lstContinents_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstContinents.SelectedIndexChanged
        On Error Resume Next
        ' A SelectedIndex of -1 makes this lookup raise an error that On Error Resume Next passes
        ' over, leaving the previous code in place and logging H018-12 at the end.
        pszH018ContinentCode = arrContinentCodes(lstContinents.SelectedIndex)
        txtContinent.Text = Trim(lstContinents.Text)
        ' Blanking the country and sub-country makes the update refuse to save until new ones are
        ' picked, and stops FillTheCountries from showing an old country's name.
        pszH018CountryCode = ""
        pszH018SubCountry = ""
        FillTheCountries()  ' procedure below
        lstSubCountries.Items.Clear()
        txtCountry.Text = ""
        txtSubCountry.Text = ""
        If Err.Number = 0 Then
        Else
            pszErrorText = "H018-12 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    ''' <summary>
    ''' Refills the country list and code array for the continent in pszH018ContinentCode, and shows
    ''' the name of the row whose code equals pszH018CountryCode.
    ''' </summary>
    Private Sub FillTheCountries()
        On Error Resume Next
        Dim SQLcm As OleDbCommand         ' command object
        Dim dbRs As OleDbDataReader       ' result from executing the command object
        lstCountries.Items.Clear()
        txtCountry.Text = ""
        OpenLocalDatabaseConnection()   ' procedure in modCommon.vb
        If pszDatabaseStatus = "none" Then
        Else
            pszSQL = "SELECT ch_country_desc,cc_country_code FROM tblCountries "
            pszSQL = pszSQL & "WHERE cc_continent = ? "
            pszSQL = pszSQL & "ORDER BY ch_country_desc"
            SQLcm = New OleDbCommand(pszSQL, cn)
            ' The continent code is bound as text; a Nothing code becomes an empty string.
            SQLcm.Parameters.AddWithValue("@continent", pszH018ContinentCode & "")
            dbRs = SQLcm.ExecuteReader()
            If Err.Number = 0 Then
                pintH018Index = 0
                Do While dbRs.Read
                    lstCountries.Items.Add(Trim(dbRs(0).ToString))
                    ReDim Preserve arrCountryCodes(pintH018Index)
                    arrCountryCodes(pintH018Index) = Trim(dbRs(1).ToString)
                    ' Called from Activated, the default country code can match one row. After a
                    ' continent change the code is empty, so no row sets the text and it stays
                    ' blank.
                    If pszH018CountryCode = Trim(dbRs(1).ToString) Then
                        txtCountry.Text = Trim(dbRs(0).ToString)
                    End If
                    pintH018Index = pintH018Index + 1
                    If Err.Number = 0 Then
                    Else
                        pszErrorText = "H018-18 " & Err.Number & " " & Err.Description
                        WriteDiagnostics()
                        txtMessage.Text = pszErrorText
                        pszErrorText = "H018-18 " & pszSQL
                        WriteDiagnostics()
                        Exit Do
                    End If
                Loop
                dbRs.Close()
                cn.Close()
                ' A nonzero Err.Number here means a statement above failed and was passed over; it
                ' is logged as H018-21.
                If Err.Number = 0 Then
                Else
                    pszErrorText = "H018-21 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                End If
            Else
                pszErrorText = "H018-15 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H018-15 " & pszSQL
                WriteDiagnostics()
                cn.Close()
            End If
        End If
    End Sub
    Private Sub lstCountries_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstCountries.SelectedIndexChanged
        On Error Resume Next
        ' Same position-based lookup as the continent list; an index of -1 fails quietly and is
        ' logged as H018-24.
        pszH018CountryCode = arrCountryCodes(lstCountries.SelectedIndex)
        txtCountry.Text = Trim(lstCountries.Text)
        ' The old sub-country no longer belongs to the new country, so it is cleared before the
        ' list is refilled.
        pszH018SubCountry = ""
        txtSubCountry.Text = ""
        FillTheSubCountries()
        If Err.Number = 0 Then
        Else
            pszErrorText = "H018-24 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    ''' <summary>
    ''' Lists sub-country names for pszH018CountryCode. No code array is kept, because the name
    ''' itself is what the update saves.
    ''' </summary>
    Private Sub FillTheSubCountries()
        On Error Resume Next
        Dim SQLcm As OleDbCommand         ' command object
        Dim dbRs As OleDbDataReader       ' result from executing the command object
        lstSubCountries.Items.Clear()
        OpenLocalDatabaseConnection()   ' procedure in modCommon.vb
        If pszDatabaseStatus = "none" Then
        Else
            pszSQL = "SELECT ch_sub_country_name FROM tblSubCountries "
            pszSQL = pszSQL & "WHERE cc_country = ? "
            pszSQL = pszSQL & "ORDER BY ch_sub_country_name"
            SQLcm = New OleDbCommand(pszSQL, cn)
            SQLcm.Parameters.AddWithValue("@country", pszH018CountryCode & "")
            dbRs = SQLcm.ExecuteReader()
            If Err.Number = 0 Then
                Do While dbRs.Read
                    lstSubCountries.Items.Add(Trim(dbRs(0).ToString))
                    If Err.Number = 0 Then
                    Else
                        pszErrorText = "H018-30 " & Err.Number & " " & Err.Description
                        WriteDiagnostics()
                        txtMessage.Text = pszErrorText
                        pszErrorText = "H018-30 " & pszSQL
                        WriteDiagnostics()
                        Exit Do
                    End If
                Loop
                dbRs.Close()
                cn.Close()
                If Err.Number = 0 Then
                Else
                    pszErrorText = "H018-33 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                End If
            Else
                pszErrorText = "H018-27 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H018-27 " & pszSQL
                WriteDiagnostics()
                cn.Close()
            End If
        End If
    End Sub
    Private Sub lstSubCountries_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstSubCountries.SelectedIndexChanged
        On Error Resume Next
        ' The sub-country is kept as its trimmed display name, which is the value written to
        ' ch_subcountry.
        pszH018SubCountry = Trim(lstSubCountries.Text)
        txtSubCountry.Text = Trim(lstSubCountries.Text)
        If Err.Number = 0 Then
        Else
            pszErrorText = "H018-36 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    ''' <summary>
    ''' Hides the form rather than closing it, so its fields stay alive for the next visit and the
    ''' next Activated reloads the lists.
    ''' </summary>
    Private Sub picMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles picMenu.Click
        Me.Hide()
        frmIMSH000.Show()
    End Sub
    ''' <summary>
    ''' Saves only when the continent and country codes are exactly two characters after trimming
    ''' and a sub-country is named. For example, right after a continent change the country code is
    ''' empty, so the save stops with H018-42.
    ''' </summary>
    Private Sub picUpdate_Click(eventSender As Object, eventArgs As EventArgs) Handles picUpdate.Click
        On Error Resume Next
        Dim SQLcm As OleDbCommand         ' command object to update the database
        If Len(Trim(pszH018ContinentCode)) <> 2 Then
            pszErrorText = "H018-39 Please select a continent"
            txtMessage.Text = pszErrorText
        ElseIf Len(Trim(pszH018CountryCode)) <> 2 Then
            pszErrorText = "H018-42 Please select a country"
            txtMessage.Text = pszErrorText
        ElseIf Len(Trim(pszH018SubCountry)) = 0 Then
            pszErrorText = "H018-45 Please select a subcountry"
            txtMessage.Text = pszErrorText
        Else
            OpenLocalDatabaseConnection()   ' procedure in modCommon.vb
            If pszDatabaseStatus = "none" Then
            Else
                ' The three ? values are bound in order below; the preference id is joined into
                ' the text.
                pszSQL = "UPDATE tblUserPreferences SET cc_continent = ?,"
                pszSQL = pszSQL & "cc_country = ?,"
                pszSQL = pszSQL & "ch_subcountry = ? "
                pszSQL = pszSQL & "WHERE ky_preference_id = " & pintPreferenceID
                SQLcm = New OleDbCommand(pszSQL, cn)
                SQLcm.Parameters.AddWithValue("@continent", pszH018ContinentCode)
                SQLcm.Parameters.AddWithValue("@country", pszH018CountryCode)
                SQLcm.Parameters.AddWithValue("@subcountry", pszH018SubCountry)
                pintH018Index = SQLcm.ExecuteNonQuery   ' updates database ; pintH018Index =1 if successful
                ' On success the in-memory defaults are updated too, so the next activation starts
                ' from the saved choice.
                If Err.Number = 0 Then
                    pszDefaultCountry = pszH018CountryCode
                    pszDefaultContinent = pszH018ContinentCode
                    pszDefaultSubCountry = pszH018SubCountry
                    txtMessage.Text = "H018-51 Update successful"
                Else
                    pszErrorText = "H018-48 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H018-48 " & pszSQL
                    WriteDiagnostics()
                End If
                ' The connection is closed on both outcomes of the update.
                cn.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills tblCountries from the CN common codes. The two columns of each CN row go into the
    ''' local arrays. A CO common code in the same language whose value is the country code supplies
    ''' the description, and each match is inserted with both array values.
    ''' </summary>
    Private Sub txtLoad_Click(eventSender As Object, eventArgs As EventArgs) Handles txtLoad.Click
        On Error Resume Next
        Dim intLoadIndex As Integer       ' index of the country being loaded
        Dim arrContinentCodes() As String ' load copy of the continent codes, apart from the list array
        Dim arrCountryCodes() As String   ' load copy of the country codes, apart from the list array
        Dim SQLcm As OleDbCommand         ' command object 
        Dim dbRs As OleDbDataReader       ' result from executing the command object
        OpenLocalDatabaseConnection()   ' procedure in modCommon.vb
        If pszDatabaseStatus = "none" Then
        Else
            ' COUNTRIES
            pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
            pszSQL = pszSQL & "WHERE cc_common_type = 'CN' AND cc_language = ? "
            pszSQL = pszSQL & "ORDER BY cc_common_value"
            SQLcm = New OleDbCommand(pszSQL, cn)
            SQLcm.Parameters.AddWithValue("@language", pszDefaultLanguage & "")
            dbRs = SQLcm.ExecuteReader()
            If Err.Number = 0 Then
                pintH018Index = 0
                ' With no CN rows, H018-81 is logged and the counter stays 0, so the loop below
                ' runs zero times (0 To -1).
                If dbRs.HasRows Then
                    Do While dbRs.Read
                        ReDim Preserve arrContinentCodes(pintH018Index)
                        arrContinentCodes(pintH018Index) = Trim(dbRs.Item(0).ToString)
                        ReDim Preserve arrCountryCodes(pintH018Index)
                        arrCountryCodes(pintH018Index) = Trim(dbRs.Item(1).ToString)
                        pintH018Index = pintH018Index + 1
                        If Err.Number = 0 Then
                        Else
                            pszErrorText = "H018-78 " & Err.Number & " " & Err.Description
                            WriteDiagnostics()
                            txtMessage.Text = pszErrorText
                            pszErrorText = "H018-78 " & pszSQL
                            WriteDiagnostics()
                            Exit Do
                        End If
                    Loop
                Else
                    pszErrorText = "H018-81 no common codes with value = CN found "
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H018-81 " & pszSQL
                    WriteDiagnostics()
                End If
                dbRs.Close()
                ' One lookup per CN row, reusing the open connection.
                For intLoadIndex = 0 To pintH018Index - 1
                    pszSQL = "SELECT ch_common_desc FROM tblCommonCodes WHERE cc_language = ?"
                    pszSQL = pszSQL & " AND cc_common_type = 'CO' "
                    pszSQL = pszSQL & "AND cc_common_value = ?"
                    SQLcm = New OleDbCommand(pszSQL, cn)
                    SQLcm.Parameters.AddWithValue("@language", pszDefaultLanguage & "")
                    SQLcm.Parameters.AddWithValue("@value", arrCountryCodes(intLoadIndex) & "")
                    dbRs = SQLcm.ExecuteReader()
                    If Err.Number = 0 Then
                        If dbRs.HasRows Then
                            dbRs.Read()
                            pszSQL = "INSERT INTO tblCountries(cc_country_code,cc_continent,ch_country_desc) VALUES (?,?,?)"
                            SQLcm = New OleDbCommand(pszSQL, cn)
                            SQLcm.Parameters.AddWithValue("@country", arrCountryCodes(intLoadIndex) & "")
                            SQLcm.Parameters.AddWithValue("@continent", arrContinentCodes(intLoadIndex) & "")
                            ' The description is read before the reader is closed, because a
                            ' closed reader can no longer be read.
                            SQLcm.Parameters.AddWithValue("@description", Trim(dbRs.Item(0).ToString))
                            ' The reader must be closed before the insert runs, since the
                            ' connection can't run a second command while a reader is open on it.
                            dbRs.Close()
                            SQLcm.ExecuteNonQuery()
                            If Err.Number = 0 Then
                            Else
                                pszErrorText = "H018-87 " & Err.Number & " " & Err.Description
                                WriteDiagnostics()
                                txtMessage.Text = pszErrorText
                                pszErrorText = "H018-87 " & pszSQL
                                WriteDiagnostics()
                            End If
                        Else
                            ' A country with no CO description is skipped and logged, and the loop
                            ' goes on to the next one.
                            dbRs.Close()
                            pszErrorText = "H018-90 No CO common code for CN = " & arrCountryCodes(intLoadIndex)
                            WriteDiagnostics()
                            txtMessage.Text = pszErrorText
                            pszErrorText = "H018-90 " & pszSQL
                            WriteDiagnostics()
                        End If
                    Else
                        pszErrorText = "H018-84 " & Err.Number & " " & Err.Description
                        WriteDiagnostics()
                        txtMessage.Text = pszErrorText
                        pszErrorText = "H018-84 " & pszSQL
                        WriteDiagnostics()
                        ' A failed lookup closes the connection and ends the whole load at once.
                        cn.Close()
                        Exit Sub
                    End If
                Next intLoadIndex
                cn.Close()
                If Err.Number = 0 Then
                    ' After a full loop intLoadIndex equals pintH018Index, so with 5 CN rows the
                    ' message reads Loaded 5 of 5, counting skipped rows as well.
                    pszErrorText = "H018-94 Loaded " & intLoadIndex & " of " & pintH018Index
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                Else
                    pszErrorText = "H018-93 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                End If
            Else
                pszErrorText = "H018-72 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H018-72 " & pszSQL
                WriteDiagnostics()
                cn.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Lets the text label act exactly like the menu picture.
    ''' </summary>
    Private Sub txtMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles txtMenu.Click
        ' picMenu_Click code
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' Lets the text label act exactly like the update picture.
    ''' </summary>
    Private Sub txtUpdate_Click(eventSender As Object, eventArgs As EventArgs) Handles txtUpdate.Click
        ' picUpdate_Click code
        picUpdate_Click(picUpdate, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' Closing this form ends the whole application through EndTheApp. The cancel flag is read
    ''' first and written back afterwards, so it keeps the value it arrived with.
    ''' </summary>
    Private Sub frmIMSH018_Closing(eventSender As Object, eventArgs As CancelEventArgs) Handles Me.Closing
        Dim Cancel As Short = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' A right-click opens frmIMSH025 with this form's name and caption in its From box; failures
    ''' are logged as H018-96.
    ''' </summary>
    Private Sub frmIMSH018_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        On Error Resume Next
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number = 0 Then
            Else
                pszErrorText = "H018-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub
End Class
