Partial Public Class frmIMSH05B
  Inherits System.Windows.Forms.Form
  '---------------------------------------------------------------------------------
  ' frmIMSH05B - this form allows a student checklist to be deleted from the database
  '---------------------------------------------------------------------------------
  Dim pintH05BIndex As Integer                        ' index for martial arts and checklist types
  Dim pszH05BLanguage As String                       ' the language selected during this session
  Dim pszH05BMartialArt As String                     ' the martial arts selected during this session
  Dim pszH05BType As String                           ' the checklist type selected during this session
  Private Sub frmIMSH05B_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
    On Error Resume Next
    ' program always starts in the upper left corner
    Me.WindowState = System.Windows.Forms.FormWindowState.Normal
    Me.Top = 0
    Me.Left = 0
    ' Matches the size of the menu form so the screens line up.
    Me.Width = frmIMSH000.Width
    Me.Height = frmIMSH000.Height
    ' changed from the app icon to the user's icon
    Me.Icon = frmIMSH000.Icon
  End Sub
  Private Sub frmIMSH05C_Activated(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Activated
    Dim pszaList(2) As String                         ' used to populate listview
    On Error Resume Next
    pszErrorText = "H05B-01 activated at = " & Now
    WriteDiagnostics()
    txtMessage.Text = ""
    ' paint the screens to the user's preferences
    Me.BackColor = frmIMSH000.BackColor
    ' Activated runs every time the form regains focus, so everything below reruns. Clear removes
    ' the columns as well as the items, which keeps the later Columns.Add calls from adding
    ' duplicate columns.
    lstItems.Clear()
    lblDescription.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
    lblItems.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
    lblLanguage.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
    lblMartialArt.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
    txtDelete.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
    txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
    txtPrior.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
    txtChecklistDesc.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
    txtLanguage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
    txtMartialArt.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
    txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
    lstItems.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
    ' blank out the front end
    txtLanguage.Text = ""
    txtMartialArt.Text = ""
    ' open a database connection
    OpenLocalDatabaseConnection()
    ' has the database connection failed? If so, exit subroutine
    If pszDatabaseStatus = "none" Then Exit Sub
    ' get the checklist details from the student checklists table
    pszSQL = "SELECT ch_common_desc,cc_martial_art,cc_checklist_type,tblStudentChecklists.cc_language as szLanguage "
    pszSQL = pszSQL & "FROM tblStudentChecklists,tblCommonCodes "
    pszSQL = pszSQL & "WHERE ky_student_id = " & pintStudentID & " "
    ' The language description is looked up in the session default language. The checklist's own
    ' language code is returned separately as szLanguage.
    pszSQL = pszSQL & "And tblCommonCodes.cc_language = ? "
    pszSQL = pszSQL & "AND cc_common_type = 'LA' AND cc_common_value = tblStudentChecklists.cc_language "
    pszSQL = pszSQL & "AND ky_student_checklist_id = ?"
    Dim oCmd As New System.Data.OleDb.OleDbCommand(pszSQL, cn)
    ' OLE DB parameters are matched by position, not by name, so the order of these AddWithValue
    ' calls must follow the order of the ? markers.
    oCmd.Parameters.AddWithValue("@language", If(pszDefaultLanguage, ""))
    ' txtChecklistID must hold a numeric checklist ID before this form is activated; its designer
    ' text is a single space.
    oCmd.Parameters.AddWithValue("@checklistid", CLng(txtChecklistID.Text))
    Dim oReader As System.Data.OleDb.OleDbDataReader = oCmd.ExecuteReader()
    ' Under On Error Resume Next nothing is thrown, so Err.Number must be checked after each
    ' database step.
    If Err.Number <> 0 Then
      pszErrorText = "H05B-03 " & Err.Number & " " & Err.Description
      WriteDiagnostics()
      txtMessage.Text = pszErrorText
      pszErrorText = "H05B-03 " & pszSQL
      WriteDiagnostics()
      cn.Close()
      Exit Sub
    End If
    ' check for data
    If oReader.HasRows Then
      oReader.Read()
      ' populate the front end controls
      txtLanguage.Text = Trim(oReader.Item(0).ToString)
      ' This shows the martial art code for now. The next query replaces it with the description,
      ' and the code stays on screen if no description is found.
      txtMartialArt.Text = Trim(oReader.Item(1).ToString)
      ' Access to martial art
      pszH05BMartialArt = Trim(oReader.Item(1).ToString)
      ' Access to checklist type
      pszH05BType = Trim(oReader.Item(2).ToString)
      ' Access to language
      pszH05BLanguage = Trim(oReader.Item(3).ToString)
      ' capture any errors
      If Err.Number <> 0 Then
        pszErrorText = "H05B-06 " & Err.Number & " " & Err.Description
        WriteDiagnostics()
        txtMessage.Text = pszErrorText
        pszErrorText = "H05B-06 " & pszSQL
        WriteDiagnostics()
        oReader.Close()
        cn.Close()
        Exit Sub
      End If
    Else
      ' No row was read, so the martial art, type and language fields are cleared and the delete
      ' stays disabled.
      pszH05BMartialArt = ""
      pszH05BType = ""
      pszH05BLanguage = ""
      pszErrorText = "H05B-09 No checklist found for this student " & pintStudentID & " and language " & pszDefaultLanguage & " ID = " & txtChecklistID.Text
      WriteDiagnostics()
      txtMessage.Text = pszErrorText
      pszErrorText = "H05B-09 " & pszSQL
      WriteDiagnostics()
      ' Clears Err so a later Err.Number check does not report an earlier error.
      Err.Clear()
    End If
    oReader.Close()
    ' translate the martial arts code
    pszSQL = "SELECT ch_common_desc FROM tblCommonCodes "
    pszSQL = pszSQL & "WHERE cc_language = ? "
    pszSQL = pszSQL & "AND cc_common_type = 'MA' AND cc_common_value = ?"
    oCmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
    ' If(x, "") passes an empty string when the field was never assigned.
    oCmd.Parameters.AddWithValue("@language", If(pszDefaultLanguage, ""))
    oCmd.Parameters.AddWithValue("@martialart", If(pszH05BMartialArt, ""))
    oReader = oCmd.ExecuteReader()
    If Err.Number <> 0 Then
      pszErrorText = "H05B-12 " & Err.Number & " " & Err.Description
      WriteDiagnostics()
      txtMessage.Text = pszErrorText
      pszErrorText = "H05B-12 " & pszSQL
      WriteDiagnostics()
      cn.Close()
      Exit Sub
    End If
    ' check for data
    If oReader.HasRows Then
      oReader.Read()
      ' populate the front end controls
      txtMartialArt.Text = Trim(oReader.Item(0).ToString)
      ' capture any errors
      If Err.Number <> 0 Then
        pszErrorText = "H05B-15 " & Err.Number & " " & Err.Description
        WriteDiagnostics()
        txtMessage.Text = pszErrorText
        pszErrorText = "H05B-15 " & pszSQL
        WriteDiagnostics()
        oReader.Close()
        cn.Close()
        Exit Sub
      End If
    Else
      pszErrorText = "H05B-18 No martial art common code found for " & pszH05BMartialArt & " and language " & pszDefaultLanguage
      WriteDiagnostics()
      txtMessage.Text = pszErrorText
      pszErrorText = "H05B-18 " & pszSQL
      WriteDiagnostics()
      Err.Clear()
    End If
    oReader.Close()
    If Err.Number <> 0 Then
      pszErrorText = "H05B-21 " & Err.Number & " " & Err.Description
      WriteDiagnostics()
    End If
    ' set up the columns
    lstItems.Columns.Add("Sequence", 100, HorizontalAlignment.Right)
    lstItems.Columns.Add("Description", 500, HorizontalAlignment.Left)
    ' The items are selected by student, martial art, checklist type and the checklist's own
    ' language, not by the checklist ID.
    pszSQL = "SELECT int_sequence,ch_checklist_desc FROM tblStudentChecklists "
    pszSQL = pszSQL & "WHERE ky_student_id = " & pintStudentID & " "
    pszSQL = pszSQL & "AND cc_language = ? "
    pszSQL = pszSQL & "AND cc_martial_art = ? "
    pszSQL = pszSQL & "AND cc_checklist_type = ? "
    ' Keeps the rows in checklist order for display.
    pszSQL = pszSQL & "ORDER BY int_sequence"
    oCmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
    oCmd.Parameters.AddWithValue("@language", If(pszH05BLanguage, ""))
    oCmd.Parameters.AddWithValue("@martialart", If(pszH05BMartialArt, ""))
    oCmd.Parameters.AddWithValue("@type", If(pszH05BType, ""))
    oReader = oCmd.ExecuteReader()
    If Err.Number <> 0 Then
      pszErrorText = "H05B-24 " & Err.Number & " " & Err.Description
      WriteDiagnostics()
      txtMessage.Text = pszErrorText
      pszErrorText = "H05B-24 " & pszSQL
      WriteDiagnostics()
      cn.Close()
      Exit Sub
    End If
    ' check for data
    If oReader.HasRows Then
      Do While oReader.Read()
        pszaList(0) = Trim(oReader.Item(0).ToString)
        pszaList(1) = Trim(oReader.Item(1).ToString)
        Dim itm As New ListViewItem(pszaList)
        lstItems.Items.Add(itm)
        ' capture any errors
        If Err.Number <> 0 Then
          pszErrorText = "H05B-27 " & Err.Number & " " & Err.Description
          WriteDiagnostics()
          txtMessage.Text = pszErrorText
          pszErrorText = "H05B-27 " & pszSQL
          WriteDiagnostics()
          Exit Do
        End If
      Loop
    Else
      pszErrorText = "H05B-30 no checklist items found"
      WriteDiagnostics()
      txtMessage.Text = pszErrorText
      pszErrorText = "H05B-30 " & pszSQL
      WriteDiagnostics()
    End If
    oReader.Close()
    cn.Close()
    ' The connection is already closed here. The delete handler opens its own connection.
    picDelete.Enabled = (pszH05BLanguage <> "")
    txtDelete.Enabled = picDelete.Enabled
    If Err.Number <> 0 Then
      pszErrorText = "H05B-33 " & Err.Number & " " & Err.Description
      WriteDiagnostics()
    End If
  End Sub
  Private Sub txtDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDelete.Click
    ' Clicking a caption does the same as clicking its picture.
    picDelete_Click(picDelete, New System.EventArgs())
  End Sub
  Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
    picMenu_Click(picMenu, New System.EventArgs())
  End Sub
  Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
    picPrior_Click(picPrior, New System.EventArgs())
  End Sub
  Private Sub picDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picDelete.Click
    ' deletes the checklist from the database - checks for student ID, language, martial art and checklist type
    On Error Resume Next
    OpenLocalDatabaseConnection()
    ' On a failed connection, this returns before the delete controls are disabled.
    If pszDatabaseStatus = "none" Then Exit Sub
    ' This removes every row for the student with the checklist's own language, martial art and
    ' type, so it deletes all of that checklist's items at once.
    pszSQL = "DELETE FROM tblStudentChecklists WHERE ky_student_id = " & pintStudentID & " "
    pszSQL = pszSQL & "AND cc_language = ? "
    pszSQL = pszSQL & "AND cc_martial_art = ? "
    pszSQL = pszSQL & "AND cc_checklist_type = ? "
    Dim oCmd As New System.Data.OleDb.OleDbCommand(pszSQL, cn)
    ' The parameters must follow the order of the ? markers above.
    oCmd.Parameters.AddWithValue("@language", If(pszH05BLanguage, ""))
    oCmd.Parameters.AddWithValue("@martialart", If(pszH05BMartialArt, ""))
    oCmd.Parameters.AddWithValue("@type", If(pszH05BType, ""))
    oCmd.ExecuteNonQuery()
    If Err.Number <> 0 Then
      pszErrorText = "H05C-36 " & Err.Number & " " & Err.Description
      WriteDiagnostics()
      txtMessage.Text = pszErrorText
      pszErrorText = "H05C-36 " & pszSQL
      WriteDiagnostics()
    Else
      pszErrorText = "H05C-39 deletions succesful"
      WriteDiagnostics()
      txtMessage.Text = pszErrorText
      pszErrorText = "H05C-51 " & pszSQL
      WriteDiagnostics()
    End If
    cn.Close()
    ' Delete is disabled after any attempt, whether it succeeded or failed. The next activation
    ' enables it again.
    picDelete.Enabled = False
    txtDelete.Enabled = False
    If Err.Number <> 0 Then
      pszErrorText = "H05C-54 " & Err.Number & " " & Err.Description
      WriteDiagnostics()
    End If
  End Sub
  Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
    ' return to the menu
    Me.Hide()
    frmIMSH000.Show()
  End Sub
  Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
    'return to the prior screen
    Me.Hide()
    frmIMSH059.Show()
  End Sub
  Private Sub frmIMSH05B_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    ' The Boolean Cancel flag is held in a Short and written back after EndTheApp, so closing this
    ' form ends the whole application.
    Dim Cancel As Short = eventArgs.Cancel
    ' if the user presses the X in the right hand corner then close all the databases and files and quit the app
    EndTheApp()
    eventArgs.Cancel = Cancel
  End Sub
  '--------------------------------------------------------------------------------
  ' frmIMSH05B_MouseClick - allows the user to see diagnostic data
  '---------------------------------------------------------------------------------
  Private Sub frmIMSH05B_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
    ' MouseClick on the form fires only for clicks on the form surface, not on its child controls.
    On Error Resume Next
    Select Case e.Button
      Case MouseButtons.Right
        ' Tells the diagnostics form which screen opened it.
        frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
        frmIMSH025.Show()
        If Err.Number <> 0 Then
          pszErrorText = "H05B-096 " & Err.Number & " " & Err.Description
          WriteDiagnostics()
        End If
    End Select
  End Sub
End Class
