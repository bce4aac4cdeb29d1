''' <summary>
''' Adds one checklist row for the current student by walking the user through three dependent list
''' boxes. Each time the form is activated it restyles the controls, clears all three lists and
''' loads martial arts codes. Picking a martial art loads languages, picking a language loads
''' checklist types, and picking a checklist type enables Add only when all three lists have a
''' selection. Each loader puts the description in the list box and the code in a parallel array at
''' the same index, and the selection handlers copy the chosen code into the form-level fields. Add
''' validates the inputs, rejects a duplicate language, martial art and checklist type combination
''' for the student, then inserts.
''' </summary>
Public Class frmIMSH05A

    ''' <summary>
    ''' Row counter shared by all three loaders; each loader resets it to zero before filling its
    ''' array, so it only means something during a load.
    ''' </summary>
    Dim pintH05AIndex As Integer
    ''' <summary>
    ''' Code of the selected checklist type, set from arrChecklistTypes and used by the duplicate
    ''' check and the insert.
    ''' </summary>
    Dim pszH05AChecklistType As String
    Dim pszH05ALanguage As String
    Dim pszH05AMartialArt As String
    ''' <summary>
    ''' The three arrays run parallel to their list boxes: element n holds the code for list item n.
    ''' They are grown with ReDim Preserve and never cleared, so a shorter reload leaves old entries
    ''' past the new count, but list indexes never reach them.
    ''' </summary>
    Dim arrChecklistTypes() As String
    Dim arrLanguages() As String
    Dim arrMartialArts() As String
    ''' <summary>
    ''' Sizes the form to match the main menu form and takes its icon, so every screen opens in the
    ''' same place.
    ''' </summary>
    Private Sub frmIMSH05A_Load(sender As Object, e As EventArgs) Handles Me.Load
        On Error Resume Next
        Me.WindowState = FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon

    End Sub
    ''' <summary>
    ''' Runs on every activation, including a return from another form, so earlier selections are
    ''' lost and Add is disabled until all three lists are chosen again.
    ''' </summary>
    Private Sub frmIMSH059_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        On Error Resume Next
        Dim SQLCmd As OleDb.OleDbCommand
        Dim myOleDbDataReader As OleDb.OleDbDataReader
        ' pszErrorText and WriteDiagnostics are the shared logging path: the text is set first,
        ' then written, so the order of these two calls matters.
        pszErrorText = "H05A-001 activated at = " & Now
        WriteDiagnostics()
        txtMessage.Text = ""
        Me.BackColor = frmIMSH000.BackColor
        lstChecklistTypes.Items.Clear()
        lstLanguages.Items.Clear()
        lstMartialArts.Items.Clear()
        ' Construct the screen
        lblChecklistType.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblDescription.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblLanguage.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblMartialArt.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblSequence.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lstChecklistTypes.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstLanguages.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstMartialArts.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtAdd.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtDescription.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtSequence.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtAdd.Enabled = False
        picAdd.Enabled = False

        '--------------------------------------------------------------
        ' Get database ready for action
        '--------------------------------------------------------------
        OpenLocalDatabaseConnection()
        ' With no connection the method stops here, leaving all three lists empty and Add
        ' disabled.
        If pszDatabaseStatus = "none" Then Exit Sub
        '-------------------------------------------------------------
        'Load martial arts list box
        '-------------------------------------------------------------
        pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
        pszSQL += "WHERE cc_common_type = 'MA' "
        pszSQL += "AND cc_common_value <> 'AA' "
        pszSQL += "AND cc_language = ? "
        pszSQL += "ORDER BY ch_common_desc"

        SQLCmd = New OleDb.OleDbCommand(pszSQL, cn)
        ' OleDb binds the ? placeholders by position, not by name; If() passes an empty string
        ' when the default language is Nothing, so the query then finds no rows.
        SQLCmd.Parameters.AddWithValue("@cc_language", If(pszDefaultLanguage, ""))
        myOleDbDataReader = SQLCmd.ExecuteReader()
        ' Under On Error Resume Next a failed ExecuteReader does not throw, so Err.Number is the
        ' only sign of failure and the reader must not be used.
        If Err.Number <> 0 Then
            pszErrorText = "H05A-003 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H05A-003 " & pszSQL
            WriteDiagnostics()
            cn.Close()
        Else

            If myOleDbDataReader.HasRows = True Then
                pintH05AIndex = 0
                ' Item(0) is the description shown to the user and Item(1) is the code kept in the
                ' array; both are trimmed. With three rows the list holds items 0 to 2 and the
                ' array is resized to bounds 0, 1 and 2 in step.
                Do While myOleDbDataReader.Read
                    lstMartialArts.Items.Add(Trim(myOleDbDataReader.Item(0).ToString))
                    ReDim Preserve arrMartialArts(pintH05AIndex)
                    arrMartialArts(pintH05AIndex) = Trim(myOleDbDataReader.Item(1).ToString)
                    pintH05AIndex += 1
                    ' Checked on each row so the load stops at the first failing row; items
                    ' already added stay in the list.
                    If Err.Number <> 0 Then
                        pszErrorText = "H05A-006 " & Err.Number & " " & Err.Description
                        WriteDiagnostics()
                        txtMessage.Text = pszErrorText
                        pszErrorText = "H05A-006 " & pszSQL
                        WriteDiagnostics()
                        Exit Do
                    End If
                Loop
            Else
                pszErrorText = "H05A-009 No martial arts type MA common codes found "
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H05A-009 " & pszSQL
                WriteDiagnostics()
                ' Clears the error state so the later check does not report the empty result a
                ' second time.
                Err.Clear()
            End If
            myOleDbDataReader.Close()
            cn.Close()
            ' Reports an error from closing, and also any error still set from a loop that ended
            ' with Exit Do.
            If Err.Number <> 0 Then
                pszErrorText = "H059-012 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The language query does not use the chosen martial art; the same LA codes for the default
    ''' language are reloaded on each new selection.
    ''' </summary>
    Private Sub lstMartialArts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstMartialArts.SelectedIndexChanged
        On Error Resume Next
        Dim SQLCmd As OleDb.OleDbCommand
        Dim myOleDbDataReader As OleDb.OleDbDataReader
        txtMessage.Text = ""
        ' SelectedIndex indexes the parallel array directly, which relies on the list and array
        ' having been filled together by the Activated load.
        pszH05AMartialArt = arrMartialArts(lstMartialArts.SelectedIndex)
        '-------------------------------------------------------------
        'Load a language list box
        '-------------------------------------------------------------
        lstLanguages.Items.Clear()
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub
        pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
        pszSQL += "WHERE cc_common_type = 'LA' "
        pszSQL += "AND cc_common_value <> 'AA' "
        pszSQL += "AND cc_language = ? "
        pszSQL += "ORDER BY ch_common_desc"
        SQLCmd = New OleDb.OleDbCommand(pszSQL, cn)
        SQLCmd.Parameters.AddWithValue("@cc_language", If(pszDefaultLanguage, ""))
        myOleDbDataReader = SQLCmd.ExecuteReader()
        If Err.Number <> 0 Then
            pszErrorText = "H05A-015 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H05A-015 " & pszSQL
            WriteDiagnostics()
            cn.Close()
        Else
            ' Fills lstLanguages and arrLanguages in step in the same way as the martial arts
            ' load.
            If myOleDbDataReader.HasRows = True Then
                pintH05AIndex = 0
                Do While myOleDbDataReader.Read
                    lstLanguages.Items.Add(Trim(myOleDbDataReader.Item(0).ToString))
                    ReDim Preserve arrLanguages(pintH05AIndex)
                    arrLanguages(pintH05AIndex) = Trim(myOleDbDataReader.Item(1).ToString)
                    pintH05AIndex += 1
                    If Err.Number <> 0 Then
                        pszErrorText = "H05A-018 " & Err.Number & " " & Err.Description
                        WriteDiagnostics()
                        txtMessage.Text = pszErrorText
                        pszErrorText = "H05A-018 " & pszSQL
                        WriteDiagnostics()
                        Exit Do
                    End If
                Loop
            Else
                pszErrorText = "H05A-021 No language type LA common codes found "
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H05A-021 " & pszSQL
                WriteDiagnostics()
                ' Clears the error state so the empty result is reported only once.
                Err.Clear()
            End If
            myOleDbDataReader.Close()
            cn.Close()
            If Err.Number <> 0 Then
                pszErrorText = "H05A-024 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Records the chosen language code, then reloads checklist types; like the language query, it
    ''' filters only on the default language.
    ''' </summary>
    Private Sub lstLanguages_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstLanguages.SelectedIndexChanged
        On Error Resume Next
        Dim SQLCmd As OleDb.OleDbCommand
        Dim myOleDbDataReader As OleDb.OleDbDataReader
        txtMessage.Text = ""
        pszH05ALanguage = arrLanguages(lstLanguages.SelectedIndex)
        '------------------------------------------------------------
        'Load checklist type list box
        '------------------------------------------------------------
        lstChecklistTypes.Items.Clear()
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub
        pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
        pszSQL += "WHERE cc_common_type = 'CK' "
        pszSQL += "AND cc_common_value <> 'AA' "
        pszSQL += "AND cc_language = ? "
        pszSQL += "ORDER BY ch_common_desc"

        SQLCmd = New OleDb.OleDbCommand(pszSQL, cn)
        SQLCmd.Parameters.AddWithValue("@cc_language", If(pszDefaultLanguage, ""))
        myOleDbDataReader = SQLCmd.ExecuteReader()
        If Err.Number <> 0 Then
            pszErrorText = "H05A-027 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H05A-027 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            ' Returns straight away; the other loaders reach the same end by skipping the Else
            ' branch.
            Exit Sub
        Else
            ' Fills lstChecklistTypes and arrChecklistTypes in step, so a checklist type index
            ' maps to its code.
            If myOleDbDataReader.HasRows = True Then
                pintH05AIndex = 0
                Do While myOleDbDataReader.Read
                    lstChecklistTypes.Items.Add(Trim(myOleDbDataReader.Item(0).ToString))
                    ReDim Preserve arrChecklistTypes(pintH05AIndex)
                    arrChecklistTypes(pintH05AIndex) = Trim(myOleDbDataReader.Item(1).ToString)
                    pintH05AIndex += 1
                    If Err.Number <> 0 Then
                        pszErrorText = "H05A-030 " & Err.Number & " " & Err.Description
                        WriteDiagnostics()
                        txtMessage.Text = pszErrorText
                        pszErrorText = "H05A-030 " & pszSQL
                        WriteDiagnostics()
                        Exit Do
                    End If
                Loop
            Else
                pszErrorText = "H05A-033 No checklist types type CK common codes found "
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H05A-033 " & pszSQL
                WriteDiagnostics()
                ' Clears the error state so the empty result is not also reported as a close
                ' error.
                Err.Clear()
            End If
            myOleDbDataReader.Close()
            cn.Close()
            If Err.Number <> 0 Then
                pszErrorText = "H05A-036 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If


    End Sub


    Private Sub lstChecklistTypes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstChecklistTypes.SelectedIndexChanged
        On Error Resume Next
        txtMessage.Text = ""
        ' Add is enabled only when all three lists have a selection; a -1 in any one of them
        ' disables both Add controls.
        If lstChecklistTypes.SelectedIndex < 0 OrElse lstLanguages.SelectedIndex < 0 OrElse lstMartialArts.SelectedIndex < 0 Then
            txtAdd.Enabled = False
            picAdd.Enabled = False
            Exit Sub
        End If
        ' The martial art and language codes were saved by their own handlers, so all three fields
        ' are set once Add is enabled.
        pszH05AChecklistType = arrChecklistTypes(lstChecklistTypes.SelectedIndex)
        txtAdd.Enabled = True
        picAdd.Enabled = True
        If Err.Number <> 0 Then
            pszErrorText = "H05A-039 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If


    End Sub

    ''' <summary>
    ''' The caption text boxes pass their clicks to the matching picture handlers, so each action is
    ''' written once.
    ''' </summary>
    Private Sub txtAdd_Click(eventSender As Object, eventArgs As EventArgs) Handles txtAdd.Click
        picAdd_Click(picAdd, New System.EventArgs())
    End Sub
    Private Sub txtMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub
    Private Sub txtPrior_Click(eventSender As Object, eventArgs As EventArgs) Handles txtPrior.Click
        picPrior_Click(picPrior, New System.EventArgs())
    End Sub

    Private Sub picAdd_Click(eventSender As Object, eventArgs As EventArgs) Handles picAdd.Click
        On Error Resume Next
        Dim SQLCmd As OleDb.OleDbCommand
        Dim myOleDbDataReader As OleDb.OleDbDataReader
        txtMessage.Text = ""
        ' Validate the fields
        If Len(Trim(txtDescription.Text)) = 0 Then
            txtMessage.Text = "H05A-42 Description cannot be blank"
            Exit Sub
        End If
        ' IsNumeric accepts decimals, so "3.7" passes and CInt rounds it to 4, both for this check
        ' and for the value inserted.
        If IsNumeric(txtSequence.Text) Then
            If CInt(txtSequence.Text) < 0 Then
                txtMessage.Text = "H05A-45 Sequence must be greater than or equal to zero"
                Exit Sub
            End If
        Else
            txtMessage.Text = "H05A-48 Sequence must be numeric"
            Exit Sub
        End If
        ' CleanTheString works on the shared pszCleanString; the result is written back to the
        ' text box because the insert reads the description from there.
        pszCleanString = Trim(txtDescription.Text)
        CleanTheString()
        txtDescription.Text = pszCleanString

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub
        '-------------------------------------------------------------
        'Verify that the combination of checklist type, martial art 
        'and language do not exist for this student
        '-------------------------------------------------------------
        pszSQL = "SELECT ky_student_checklist_id FROM tblStudentChecklists "
        ' The student id is an integer placed directly in the SQL; the three codes go in as
        ' positional parameters in the order of the ? marks.
        pszSQL += "WHERE ky_student_id = " & pintStudentID & " "
        pszSQL += "AND cc_language = ? "
        pszSQL += "AND cc_martial_art = ? "
        pszSQL += "AND cc_checklist_type = ? "

        SQLCmd = New OleDb.OleDbCommand(pszSQL, cn)
        SQLCmd.Parameters.AddWithValue("@cc_language", If(pszH05ALanguage, ""))
        SQLCmd.Parameters.AddWithValue("@cc_martial_art", If(pszH05AMartialArt, ""))
        SQLCmd.Parameters.AddWithValue("@cc_checklist_type", If(pszH05AChecklistType, ""))
        myOleDbDataReader = SQLCmd.ExecuteReader()
        If Err.Number <> 0 Then
            pszErrorText = "H05A-051 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H05A-051 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        ' Any row returned means this combination already exists for the student, so nothing is
        ' inserted.
        If myOleDbDataReader.HasRows = True Then
            pszErrorText = "H05A-054 this combination of checklist type, language and martial art already exists"
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H05A-054 " & pszSQL
            WriteDiagnostics()
            myOleDbDataReader.Close()
            cn.Close()
            Exit Sub
        End If
        ' The reader is closed before the insert runs on the same connection.
        myOleDbDataReader.Close()
        '------------------------------------------------------------------------------
        pszSQL = "INSERT INTO tblStudentChecklists (ky_student_id,cc_martial_art,cc_language,"
        pszSQL += "ch_checklist_desc,int_sequence,cc_checklist_type,ch_item_image_filename) VALUES ("
        pszSQL += pintStudentID & ",?,"
        pszSQL += "?,?,"
        pszSQL += "?,?,'none')"
        SQLCmd = New OleDb.OleDbCommand(pszSQL, cn)
        SQLCmd.Parameters.AddWithValue("@cc_martial_art", Trim(pszH05AMartialArt))
        SQLCmd.Parameters.AddWithValue("@cc_language", Trim(pszH05ALanguage))
        SQLCmd.Parameters.AddWithValue("@ch_checklist_desc", Trim(txtDescription.Text))
        SQLCmd.Parameters.AddWithValue("@int_sequence", CInt(Trim(txtSequence.Text)))
        SQLCmd.Parameters.AddWithValue("@cc_checklist_type", Trim(pszH05AChecklistType))
        SQLCmd.ExecuteNonQuery()
        If Err.Number <> 0 Then
            pszErrorText = "H05A-057 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H05A-057 " & pszSQL
            WriteDiagnostics()
        Else
            ' The fields are not cleared after success, so pressing Add again hits the duplicate
            ' check and shows H05A-054.
            txtMessage.Text = "H05A-060 Add successful"
        End If
        cn.Close()

    End Sub
    ''' <summary>
    ''' Hiding rather than closing keeps this form alive; its Activated handler reloads the lists
    ''' when it is shown again.
    ''' </summary>
    Private Sub picMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles picMenu.Click
        Me.Hide()
        frmIMSH000.Show()
    End Sub

    Private Sub picPrior_Click(eventSender As Object, eventArgs As EventArgs) Handles picPrior.Click
        Me.Hide()
        frmIMSH059.Show()
    End Sub


    ''' <summary>
    ''' The cancel flag is read before EndTheApp and written back afterwards, so the close goes
    ''' ahead unless it was already cancelled on entry.
    ''' </summary>
    Private Sub frmIMSH05A_Closing(eventSender As Object, eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim Cancel As Short = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub frmIMSH05A_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        On Error Resume Next
        ' A right click opens frmIMSH025 and passes this form's name and caption in its txtFrom
        ' box.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H05A-096 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                Exit Sub
            End If
        End If
    End Sub
End Class
