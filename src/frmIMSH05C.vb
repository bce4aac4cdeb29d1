' Shows one student checklist's language, martial art and items, and exports checklist rows to a
' CSV file. Each time the form is activated it resets colors, builds a timestamped export filename
' and runs three queries in order. The first reads the checklist row chosen by the student ID and
' txtChecklistID. The second looks up the martial art description. The third fills the item list
' using the language, martial art and type codes saved by the first. The export handler reuses
' those saved codes unless chkAll is checked. Errors are trapped with On Error Resume Next,
' checked through Err.Number after each step, logged by WriteDiagnostics and shown in txtMessage.
Option Strict Off
Option Explicit On
Partial Public Class frmIMSH05C
    Inherits System.Windows.Forms.Form

    Dim pintH05CIndex As Integer
    ''' <summary>
    ''' These three codes come from the checklist row read in Activated. The item list query and a
    ''' filtered export both bind them as parameters, and they are reset to empty when no checklist
    ''' row matches.
    ''' </summary>
    Dim pszH05CLanguage As String
    Dim pszH05CMartialArt As String
    Dim pszH05CType As String
    ''' <summary>
    ''' Wraps the shared fs stream that picExport_Click creates, and is closed at the end of that
    ''' handler.
    ''' </summary>
    Dim ExportText As System.IO.StreamWriter

    ''' <summary>
    ''' Places the form at the top-left corner and gives it the main form's size and icon; any
    ''' failure here is ignored.
    ''' </summary>
    Private Sub frmIMSH05C_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon

    End Sub
    ''' <summary>
    ''' Runs on every activation, not just the first, so the list, filename and text fields are
    ''' rebuilt each time the form regains focus.
    ''' </summary>
    Private Sub frmIMSH05C_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

        Dim inputFileName As String
        Dim dtmTime As DateTime = DateTime.Now()
        ' Holds three elements (0 to 2), but only 0 and 1 are filled per row, giving the Sequence
        ' and Description columns.
        Dim szInput(2) As String
        Dim Dataitem As ListViewItem

        On Error Resume Next

        pszErrorText = "H05C-01 activated at = " & Now
        WriteDiagnostics()

        txtMessage.Text = ""

        Me.BackColor = frmIMSH000.BackColor
        ' ListView.Clear removes columns as well as items, which is why the two columns are added
        ' again further down.
        lstItems.Clear()

        ' Colors come from shared RGB globals. A component outside 0–255 makes FromArgb raise,
        ' which On Error Resume Next swallows, leaving that control's color unchanged.
        lblDescription.BackColor = System.Drawing.Color.FromArgb((CType(pintLabelRed, Integer)), (CType(pintLabelGreen, Integer)), (CType(pintLabelBlue, Integer)))
        lblFilename.BackColor = System.Drawing.Color.FromArgb((CType(pintLabelRed, Integer)), (CType(pintLabelGreen, Integer)), (CType(pintLabelBlue, Integer)))
        lblItems.BackColor = System.Drawing.Color.FromArgb((CType(pintLabelRed, Integer)), (CType(pintLabelGreen, Integer)), (CType(pintLabelBlue, Integer)))
        lblLanguage.BackColor = System.Drawing.Color.FromArgb((CType(pintLabelRed, Integer)), (CType(pintLabelGreen, Integer)), (CType(pintLabelBlue, Integer)))
        lblMartialArt.BackColor = System.Drawing.Color.FromArgb((CType(pintLabelRed, Integer)), (CType(pintLabelGreen, Integer)), (CType(pintLabelBlue, Integer)))

        txtFilename.BackColor = System.Drawing.Color.FromArgb((CType(pintEnabledRed, Integer)), (CType(pintEnabledGreen, Integer)), (CType(pintEnabledBlue, Integer)))
        txtExport.BackColor = System.Drawing.Color.FromArgb((CType(pintEnabledRed, Integer)), (CType(pintEnabledGreen, Integer)), (CType(pintEnabledBlue, Integer)))
        txtMenu.BackColor = System.Drawing.Color.FromArgb((CType(pintEnabledRed, Integer)), (CType(pintEnabledGreen, Integer)), (CType(pintEnabledBlue, Integer)))
        txtPrior.BackColor = System.Drawing.Color.FromArgb((CType(pintEnabledRed, Integer)), (CType(pintEnabledGreen, Integer)), (CType(pintEnabledBlue, Integer)))
        chkAll.BackColor = System.Drawing.Color.FromArgb((CType(pintEnabledRed, Integer)), (CType(pintEnabledGreen, Integer)), (CType(pintEnabledBlue, Integer)))

        txtChecklistDesc.BackColor = System.Drawing.Color.FromArgb((CType(pintDisabledRed, Integer)), (CType(pintDisabledGreen, Integer)), (CType(pintDisabledBlue, Integer)))
        txtLanguage.BackColor = System.Drawing.Color.FromArgb((CType(pintDisabledRed, Integer)), (CType(pintDisabledGreen, Integer)), (CType(pintDisabledBlue, Integer)))
        txtMartialArt.BackColor = System.Drawing.Color.FromArgb((CType(pintDisabledRed, Integer)), (CType(pintDisabledGreen, Integer)), (CType(pintDisabledBlue, Integer)))
        txtMessage.BackColor = System.Drawing.Color.FromArgb((CType(pintDisabledRed, Integer)), (CType(pintDisabledGreen, Integer)), (CType(pintDisabledBlue, Integer)))
        lstItems.BackColor = System.Drawing.Color.FromArgb((CType(pintDisabledRed, Integer)), (CType(pintDisabledGreen, Integer)), (CType(pintDisabledBlue, Integer)))

        ' Export stays disabled until the item query has finished, so an early exit on a database
        ' error leaves it off.
        picExport.Enabled = False
        txtExport.Enabled = False

        ' Each date and time part is zero-padded to two digits, so month 3 adds "03" and month 11
        ' adds "11". The result has the form Exports\Student_Checklist_DyyyyMMdd_THHmmss.csv under
        ' pszFilePath, with one-second resolution.
        inputFileName = pszFilePath & "\" & "Exports\Student_Checklist_D" & dtmTime.Year
        If dtmTime.Month > 9 Then
            inputFileName = inputFileName & dtmTime.Month
        Else
            inputFileName = inputFileName & "0" & dtmTime.Month
        End If

        If dtmTime.Day > 9 Then
            inputFileName = inputFileName & dtmTime.Day
        Else
            inputFileName = inputFileName & "0" & dtmTime.Day
        End If
        inputFileName = inputFileName & "_T"


        If dtmTime.Hour > 9 Then
            inputFileName = inputFileName & dtmTime.Hour
        Else
            inputFileName = inputFileName & "0" & dtmTime.Hour
        End If

        If dtmTime.Minute > 9 Then
            inputFileName = inputFileName & dtmTime.Minute
        Else
            inputFileName = inputFileName & "0" & dtmTime.Minute
        End If

        If dtmTime.Second > 9 Then
            inputFileName = inputFileName & dtmTime.Second
        Else
            inputFileName = inputFileName & "0" & dtmTime.Second
        End If

        txtFilename.Text = inputFileName & ".csv"
        txtLanguage.Text = ""
        txtMartialArt.Text = ""

        ' OpenLocalDatabaseConnection reports failure through pszDatabaseStatus; "none" means
        ' there is no connection, so nothing is queried and export stays disabled.
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        ' The student ID is an Integer and is concatenated directly; the text values are bound
        ' through ? placeholders below.
        pszSQL = "SELECT ch_common_desc,cc_martial_art,cc_checklist_type,tblStudentChecklists.cc_language as szLanguage "
        pszSQL = pszSQL & "FROM tblStudentChecklists,tblCommonCodes "
        pszSQL = pszSQL & "WHERE ky_student_id = " & pintStudentID & " "
        pszSQL = pszSQL & "And tblCommonCodes.cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_type = 'LA' AND cc_common_value = tblStudentChecklists.cc_language "
        pszSQL = pszSQL & "AND ky_student_checklist_id = ?"

        Dim oCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(pszSQL, cn)
        ' OleDb binds ? placeholders by position, so these calls must match the order of the ?
        ' marks. The first supplies the display language for the joined LA description, the second
        ' the checklist ID. Val turns non-numeric text into 0.
        oCmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        oCmd.Parameters.AddWithValue("?", Val(txtChecklistID.Text))
        Dim Reader As OleDb.OleDbDataReader = oCmd.ExecuteReader()

        ' Under Resume Next a failed ExecuteReader leaves Reader unset, so this check must come
        ' before Reader is used.
        If Err.Number Then
            pszErrorText = "H05C-03 " & Err.Number & " " & Err.Description
            WriteDiagnostics()

            txtMessage.Text = pszErrorText
            pszErrorText = "H05C-03 " & pszSQL
            WriteDiagnostics()

            cn.Close()
            Exit Sub
        End If

        If Reader.HasRows Then
            ' Only the first matching row is read. Column 0 is the language's description in the
            ' display language. Column 1 is the raw martial art code, shown only until the
            ' description lookup below replaces it.
            Reader.Read()

            txtLanguage.Text = Trim(Reader.Item(0).ToString)
            txtMartialArt.Text = Trim(Reader.Item(1).ToString)
            pszH05CMartialArt = Trim(Reader.Item(1).ToString)
            pszH05CType = Trim(Reader.Item(2).ToString)
            ' This is the checklist's own language code. Export and the item list below both
            ' filter on it.
            pszH05CLanguage = Trim(Reader.Item(3).ToString)
            If Err.Number Then
                pszErrorText = "H05C-06 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H05C-06 " & pszSQL
                WriteDiagnostics()
                Reader.Close()
                cn.Close()
                Exit Sub
            End If
        Else
            pszErrorText = "H05C-09 No checklist found for this student " & pintStudentID & " and language " & pszDefaultLanguage & " ID = " & txtChecklistID.Text
            WriteDiagnostics()

            txtMessage.Text = pszErrorText
            pszErrorText = "H05C-09 " & pszSQL
            WriteDiagnostics()

            ' The error is cleared and the codes emptied, so the later queries still run but bind
            ' empty strings and match nothing.
            Err.Clear()
            pszH05CLanguage = ""
            pszH05CMartialArt = ""
            pszH05CType = ""
        End If
        Reader.Close()

        ' Translates the martial art code into its description in the display language. It depends
        ' on pszH05CMartialArt having been set by the query above.
        pszSQL = "SELECT ch_common_desc FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_type = 'MA' AND cc_common_value = ?"

        oCmd = New OleDb.OleDbCommand(pszSQL, cn)
        oCmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        oCmd.Parameters.AddWithValue("?", If(pszH05CMartialArt, ""))
        Reader = oCmd.ExecuteReader()

        If Err.Number Then
            pszErrorText = "H05C-12 " & Err.Number & " " & Err.Description
            WriteDiagnostics()

            txtMessage.Text = pszErrorText
            pszErrorText = "H05C-12 " & pszSQL
            WriteDiagnostics()

            cn.Close()
            Exit Sub
        End If

        If Reader.HasRows Then
            Reader.Read()
            txtMartialArt.Text = Trim(Reader.Item(0).ToString)
            If Err.Number Then
                pszErrorText = "H05C-15 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H05C-15 " & pszSQL
                WriteDiagnostics()
                Reader.Close()
                cn.Close()
                Exit Sub
            End If
        Else
            pszErrorText = "H05C-18 No martial art common code found for " & pszH05CMartialArt & " and language " & pszDefaultLanguage
            WriteDiagnostics()

            txtMessage.Text = pszErrorText
            pszErrorText = "H05C-18 " & pszSQL
            WriteDiagnostics()

            Err.Clear()
        End If
        Reader.Close()

        ' Catches any error left over from the description step, such as a failing Reader.Close,
        ' without stopping the form.
        If Err.Number Then
            pszErrorText = "H05C-21 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

        ' Columns are added only after the queries above have succeeded, so an early exit leaves
        ' the list with no columns at all.
        lstItems.Columns.Add("Sequence", 100, System.Windows.Forms.HorizontalAlignment.Right)
        lstItems.Columns.Add("Description", 500, System.Windows.Forms.HorizontalAlignment.Left)

        pszSQL = "SELECT int_sequence,ch_checklist_desc FROM tblStudentChecklists "
        pszSQL = pszSQL & "WHERE ky_student_id = " & pintStudentID & " "
        pszSQL = pszSQL & "AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_martial_art = ? "
        pszSQL = pszSQL & "AND cc_checklist_type = ? "
        pszSQL = pszSQL & "ORDER BY int_sequence"

        oCmd = New OleDb.OleDbCommand(pszSQL, cn)
        oCmd.Parameters.AddWithValue("?", If(pszH05CLanguage, ""))
        oCmd.Parameters.AddWithValue("?", If(pszH05CMartialArt, ""))
        oCmd.Parameters.AddWithValue("?", If(pszH05CType, ""))
        Reader = oCmd.ExecuteReader()

        If Err.Number Then
            pszErrorText = "H05C-24 " & Err.Number & " " & Err.Description
            WriteDiagnostics()

            txtMessage.Text = pszErrorText
            pszErrorText = "H05C-24 " & pszSQL
            WriteDiagnostics()

            cn.Close()
            Exit Sub
        End If

        ' Each row becomes one two-column ListViewItem in int_sequence order. An error ends the
        ' loop but not the method, so the rows added so far stay listed.
        If Reader.HasRows Then
            Do While Reader.Read
                szInput(0) = Trim(Reader.Item(0).ToString)
                szInput(1) = Trim(Reader.Item(1).ToString)
                Dataitem = New ListViewItem(szInput)
                lstItems.Items.Add(Dataitem)

                If Err.Number Then
                    pszErrorText = "H05C-27 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()

                    txtMessage.Text = pszErrorText
                    pszErrorText = "H05C-27 " & pszSQL
                    WriteDiagnostics()

                    Exit Do
                End If
            Loop
        Else
            pszErrorText = "H05C-30 no checklist items found"
            WriteDiagnostics()

            txtMessage.Text = pszErrorText
            pszErrorText = "H05C-30 " & pszSQL
            WriteDiagnostics()

        End If
        Reader.Close()

        ' Enabled even when no items were found or the loop stopped early; the export runs its own
        ' query.
        picExport.Enabled = True
        txtExport.Enabled = True

        cn.Close()

        If Err.Number Then
            pszErrorText = "H05C-33 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    Private Sub txtExport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtExport.Click
        picExport_Click(picExport, New System.EventArgs())
    End Sub
    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub
    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
        picPrior_Click(picPrior, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' Queries the rows again rather than reading the list, so the exported columns are independent
    ''' of what is displayed.
    ''' </summary>
    Private Sub picExport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picExport.Click

        On Error Resume Next

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        pszSQL = "SELECT ky_student_checklist_id, ky_student_id,cc_martial_art,cc_language,ch_checklist_desc,"
        pszSQL = pszSQL & "int_sequence,cc_checklist_type,ch_item_image_filename FROM tblStudentChecklists "
        ' When chkAll is checked there is no WHERE clause, so every row of tblStudentChecklists is
        ' exported for all students and languages. No parameters may then be added, which the
        ' matching test below ensures.
        If chkAll.Checked = False Then
            pszSQL = pszSQL & "WHERE ky_student_id = " & pintStudentID & " "
            pszSQL = pszSQL & "AND cc_language = ? "
            pszSQL = pszSQL & "AND cc_martial_art = ? "
            pszSQL = pszSQL & "AND cc_checklist_type = ? "
        End If
        pszSQL = pszSQL & "ORDER BY ky_student_checklist_id "

        Dim i As Integer
        Dim line As String

        Dim oCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(pszSQL, cn)
        If chkAll.Checked = False Then
            oCmd.Parameters.AddWithValue("?", If(pszH05CLanguage, ""))
            oCmd.Parameters.AddWithValue("?", If(pszH05CMartialArt, ""))
            oCmd.Parameters.AddWithValue("?", If(pszH05CType, ""))
        End If
        Dim Reader As OleDb.OleDbDataReader = oCmd.ExecuteReader()

        If Err.Number Then
            pszErrorText = "H05C-36 " & Err.Number & " " & Err.Description
            WriteDiagnostics()

            txtMessage.Text = pszErrorText
            pszErrorText = "H05C-36 " & pszSQL
            WriteDiagnostics()

            cn.Close()
            Exit Sub

        End If

        If Reader.HasRows Then

            ' An existing file is never overwritten. Because the name only changes on activation,
            ' repeating an export needs the form to be reactivated first.
            If My.Computer.FileSystem.FileExists((Trim(txtFilename.Text))) Then
                pszErrorText = "H05C-39 This filename already exists " & txtFilename.Text
                txtMessage.Text = pszErrorText
                WriteDiagnostics()
                Reader.Close()
                cn.Close()
                Exit Sub
            Else
                ' FileMode.Create only runs after the existence check, so it never truncates a
                ' file that was present at that check. fs is shared state declared outside this
                ' form.
                fs = New System.IO.FileStream(txtFilename.Text, IO.FileMode.Create, IO.FileAccess.Write)
                If Err.Number Then
                    pszErrorText = "H05C-42 This user is not authorized to create " & txtFilename.Text & " for writing " & Err.Number & " " & Err.Description
                    txtMessage.Text = pszErrorText
                    WriteDiagnostics()
                    Reader.Close()
                    cn.Close()
                    Exit Sub
                End If

                ExportText = New System.IO.StreamWriter(fs)
                If Err.Number Then
                    pszErrorText = "H05C-45 " & Err.Number & " " & Err.Description
                    txtMessage.Text = pszErrorText
                    WriteDiagnostics()
                    Reader.Close()
                    cn.Close()
                    Exit Sub
                End If
            End If

            ' Counts the lines written, which the final message reports; it stays 0 when no rows
            ' matched.
            i = 0
            If Reader.HasRows Then
                Do While Reader.Read()
                    ' Writes eight fields per line in SELECT order, separated by commas, with no
                    ' header row and no quoting.
                    line = Trim(Reader.Item(0).ToString) & "," & Trim(Reader.Item(1).ToString) & "," & Trim(Reader.Item(2).ToString) & ","
                    line = line & Trim(Reader.Item(3).ToString) & "," & Trim(Reader.Item(4).ToString) & "," & Trim(Reader.Item(5).ToString) & ","
                    line = line & Trim(Reader.Item(6).ToString) & "," & Trim(Reader.Item(7).ToString)

                    ExportText.WriteLine(line)
                    i = i + 1
                    If Err.Number Then
                        pszErrorText = "H05C-48 " & Err.Number & " " & Err.Description
                        WriteDiagnostics()

                        txtMessage.Text = pszErrorText
                        pszErrorText = "H05C-48 " & pszSQL
                        WriteDiagnostics()

                        Exit Do
                    End If
                Loop
            Else
                pszErrorText = "H05C-51 no checklist items found"
                WriteDiagnostics()

                txtMessage.Text = pszErrorText
                pszErrorText = "H05C-51 " & pszSQL
                WriteDiagnostics()

            End If
        End If
        Reader.Close()
        cn.Close()
        ' Closing the writer flushes the buffered lines to the file; without it the CSV could be
        ' left incomplete.
        ExportText.Close()
        ' Export is disabled after a completed attempt, but the early exits above skip this, so it
        ' stays enabled after a refused filename.
        picExport.Enabled = False
        txtExport.Enabled = False

        If Err.Number Then
            pszErrorText = "H05C-54 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

        ' The final message replaces any earlier error text shown in txtMessage.
        pszErrorText = "H05C-57 " & (i & " checklist items exported")
        WriteDiagnostics()
        txtMessage.Text = pszErrorText
    End Sub
    ''' <summary>
    ''' Hiding keeps this form's instance and its fields alive for the next activation.
    ''' </summary>
    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        Me.Hide()
        frmIMSH000.Show()
    End Sub
    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
        Me.Hide()
        frmIMSH059.Show()
    End Sub
    Private Sub frmIMSH05C_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The Cancel value is copied and written back unchanged, so this handler only calls
        ' EndTheApp and does not itself stop the close.
        Dim Cancel As Boolean = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' A right-click opens frmIMSH025 and passes it this form's name and caption in txtFrom.
    ''' </summary>
    Private Sub frmIMSH05C_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        On Error Resume Next
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = (Me.Name & " " & Me.Text.ToString)
            frmIMSH025.Show()
            If Err.Number Then
                pszErrorText = "H05C-096 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub

End Class
