''' <summary>
''' Lists the current student's checklists in the default language and sends the chosen one to other
''' forms to delete, export, print or update it, while adding and importing need no selection. Each
''' activation reloads the list from the local database and keeps one ID per distinct description in
''' an array that runs parallel to the list box. Selecting an entry copies its ID and description
''' into private fields. The action buttons write those fields into the target form's text boxes,
''' hide this form and show that one. Most handlers trap errors with On Error Resume Next and log
''' them under H059 codes.
''' </summary>
Public Class frmIMSH059

    ''' <summary>
    ''' Set from arrChecklistIDs when an entry is selected, and passed to the child forms as text.
    ''' </summary>
    Private pintH059ChecklistID As Integer
    ''' <summary>
    ''' Count of entries loaded so far, which is also the next free slot in arrChecklistIDs.
    ''' </summary>
    Private pintH059Index As Integer
    Private pszH059ChecklistDescription As String

    ''' <summary>
    ''' Holds at index i the ID for list item i. A reload starts again at index 0 without clearing
    ''' it, so entries past the new count can remain from an earlier load, but the list box never
    ''' holds enough items to reach them.
    ''' </summary>
    Dim arrChecklistIDs() As Integer


    ''' <summary>
    ''' Places the form at the top-left corner with the main form's size and icon.
    ''' </summary>
    Private Sub frmIMSH059_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        WindowState = FormWindowState.Normal
        Top = 0
        Left = 0
        Width = frmIMSH000.Width
        Height = frmIMSH000.Height
        Icon = frmIMSH000.Icon
    End Sub

    ''' <summary>
    ''' Activated fires every time the form comes back to the front, including on return from a
    ''' child form, so the list and button states are rebuilt each time. Only Add and Import are
    ''' enabled until an entry is selected.
    ''' </summary>
    Private Sub frmIMSH059_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        On Error Resume Next
        pszErrorText = "H059-001 activated at = " & Now
        WriteDiagnostics()
        ' Initialize all text boxes
        txtMessage.Text = ""
        BackColor = frmIMSH000.BackColor
        lstLists.Items.Clear()
        lblLists.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lstLists.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtAddList.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtDeleteList.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtExportList.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtImportList.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrintList.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtUpdateList.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        txtAddList.Enabled = True
        txtDeleteList.Enabled = False
        txtExportList.Enabled = False
        txtImportList.Enabled = True
        txtPrintList.Enabled = False
        txtUpdateList.Enabled = False
        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        ' When no connection could be opened, the handler exits and the list stays empty.
        OpenLocalDatabaseConnection()
        ' If there is no database connection, then we cannot proceed.
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        ' The student ID is joined into the text, while both language filters are positional ?
        ' parameters bound in the order added. Sorting by description and then ID makes rows with
        ' the same description adjacent, so the de-duplication below keeps the lowest ID for each.
        pszSQL = "SELECT ch_common_desc,ky_student_checklist_id FROM tblStudentChecklists,tblCommonCodes "
        pszSQL = pszSQL & "WHERE ky_student_id = " & pintStudentID & " "
        pszSQL = pszSQL & "AND tblStudentChecklists.cc_language = ? "
        pszSQL = pszSQL & "AND tblCommonCodes.cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_type = 'CK' AND cc_common_value = cc_checklist_type "
        pszSQL = pszSQL & "ORDER BY ch_common_desc,ky_student_checklist_id"
        Dim h059_cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(pszSQL, cn)
        h059_cmd.Parameters.AddWithValue("@lang1", pszDefaultLanguage)
        h059_cmd.Parameters.AddWithValue("@lang2", pszDefaultLanguage)
        Dim h059_dr As OleDb.OleDbDataReader = h059_cmd.ExecuteReader

        ' Under Resume Next, a failed ExecuteReader leaves no reader, so this check logs the error
        ' and closes the connection before any read is attempted.
        If Err.Number <> 0 Then
            pszErrorText = "H059-003 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H059-003 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Return
        End If
        Dim strOldChecklist As String = ""

        ' Read the data
        If h059_dr.HasRows Then
            pintH059Index = 0

            Do While h059_dr.Read()
                ' Keeps only the first row of each run of equal descriptions; for example, rows
                ' (Reading,12), (Reading,15), (Writing,7) give two items with IDs 12 and 7.
                If Trim(h059_dr(0).ToString) <> strOldChecklist Then
                    lstLists.Items.Add(Trim(h059_dr(0).ToString))
                    ReDim Preserve arrChecklistIDs(pintH059Index)
                    arrChecklistIDs(pintH059Index) = h059_dr(1).ToString
                    pintH059Index = pintH059Index + 1
                    strOldChecklist = Trim(h059_dr(0).ToString)

                End If
                ' Error is checked after each row, and the loop stops at the first one, keeping
                ' the items already added.
                If Err.Number <> 0 Then
                    pszErrorText = "H059-006 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H059-006 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If

            Loop
        Else
            ' An empty result is reported as a message, and Err is cleared so the check after
            ' closing does not log it again.
            pszErrorText = "H059-009 No checklists found for this student " & pintStudentID & " and language " & pszDefaultLanguage
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H059-009 " & pszSQL
            WriteDiagnostics()
            Err.Clear()

        End If
        ' Close the recordset and connection
        h059_dr.Close()
        cn.Close()

        ' Catches errors raised while closing the reader or the connection.
        If Err.Number <> 0 Then
            pszErrorText = "H059-012 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    Private Sub lstLists_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstLists.SelectedIndexChanged
        On Error Resume Next
        If lstLists.SelectedIndex < 0 Then Exit Sub
        txtMessage.Text = ""

        ' This depends on arrChecklistIDs being filled in the same order as lstLists.
        ' SelectedIndex is -1 when nothing is selected, and the handler has already left then.
        pintH059ChecklistID = arrChecklistIDs(lstLists.SelectedIndex)
        ' The description comes from the list text, so it is the trimmed common-code description.
        pszH059ChecklistDescription = Trim(lstLists.Text)

        ' These four actions need a selected checklist, so they are only enabled here.
        txtDeleteList.Enabled = True
        txtExportList.Enabled = True
        txtPrintList.Enabled = True
        txtUpdateList.Enabled = True


        If Err.Number <> 0 Then
            pszErrorText = "H059-015 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If


    End Sub


    Private Sub txtAddList_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAddList.Click


        Hide()
        frmIMSH05A.Show()
    End Sub

    Private Sub txtDeleteList_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDeleteList.Click


        Hide()
        ' The integer ID is converted implicitly to text for the child form's field.
        frmIMSH05B.txtChecklistID.Text = pintH059ChecklistID
        frmIMSH05B.txtChecklistDesc.Text = pszH059ChecklistDescription
        frmIMSH05B.Show()
    End Sub

    Private Sub txtExportList_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtExportList.Click


        Hide()
        frmIMSH05C.txtChecklistID.Text = pintH059ChecklistID
        frmIMSH05C.txtChecklistDesc.Text = pszH059ChecklistDescription
        frmIMSH05C.Show()
    End Sub

    Private Sub txtImportList_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtImportList.Click


        Hide()
        frmIMSH05D.Show()
    End Sub

    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click

        ' The Menu text button reuses the picture's click handler, so both return to the main form
        ' the same way.
        picMenu_Click(picMenu, New System.EventArgs)
    End Sub

    Private Sub txtPrintList_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrintList.Click


        Hide()
        frmIMSH05E.txtChecklistID.Text = pintH059ChecklistID
        frmIMSH05E.txtChecklistDesc.Text = pszH059ChecklistDescription
        frmIMSH05E.Show()
    End Sub

    Private Sub txtUpdateList_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUpdateList.Click


        Hide()
        frmIMSH05F.txtChecklistID.Text = pintH059ChecklistID
        ' Unlike the other actions, the description goes into the update form's txtChecklistType
        ' field.
        frmIMSH05F.txtChecklistType.Text = pszH059ChecklistDescription
        frmIMSH05F.Show()
    End Sub

    Private Sub picMenu_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click

        Hide()
        frmIMSH000.Show()
    End Sub

    Private Sub frmIMSH059_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Cancel is carried across EndTheApp so that closing this form ends the application
        ' without changing the event's cancel flag.
        Dim Cancel As Boolean = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub frmIMSH059_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        On Error Resume Next
        ' A right click opens frmIMSH025 with this form's name and caption in its txtFrom field.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H059-096 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub
End Class
