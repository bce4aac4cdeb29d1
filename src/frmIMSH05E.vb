' Shows one student's checklist items for a single language, martial art and checklist type. It
' lets the user pick an item to edit and exports the whole list, with images, to an RTF file. Each
' activation resolves the checklist whose ID is in txtChecklistID to its language code, martial
' art code and type, and displays their descriptions. FillChecklistItems then loads every matching
' item into lstItems and into three parallel arrays indexed by list position. Selecting a row
' copies that row's values into fields that picUpdate_Click hands to frmIMSH060, and
' picPrint_Click walks the same arrays to build the export.
Partial Public Class frmIMSH05E
    ''' <summary>
    ''' ID of the currently selected item, set on selection and passed to frmIMSH060.
    ''' </summary>
    Private pintH05EChecklistID As Integer
    ''' <summary>
    ''' Number of items loaded by FillChecklistItems; it is both the next free array slot while
    ''' loading and the loop bound for the export.
    ''' </summary>
    Private pintH05EIndex As Integer
    Private pszH05EChecklistItemDesc As String
    Private pszH05EChecklistType As String
    Private pszH05EItemImageFilename As String
    ''' <summary>
    ''' Raw language code of the checklist (column 2 of the first query), used to filter items, not
    ''' the displayed description.
    ''' </summary>
    Private pszH05ELanguage As String
    ''' <summary>
    ''' Martial art code as stored on the checklist; it keeps the code even after txtMartialArt is
    ''' switched to the description.
    ''' </summary>
    Private pszH05EMartialArt As String
    ''' <summary>
    ''' Parallel arrays: entry n of each describes row n of lstItems, because all of them are filled
    ''' in the same loop in query order.
    ''' </summary>
    Private arrChecklistIDs() As Integer
    Private arrChecklistItemDescriptions() As String
    Private arrItemImageFilenames() As String

    Private Sub frmIMSH05E_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        ' Normal state lets the position and size take effect, placing the form at the top-left
        ' corner with the same size and icon as frmIMSH000.
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon

    End Sub

    Private Sub frmIMSH05F_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        On Error Resume Next

        ' Activated runs every time the form comes to the front, so the checklist is reloaded each
        ' time the user returns to it.
        pszErrorText = "H05F-01 activated at = " & Now()
        WriteDiagnostics()

        ' ***************************************************
        '   Populate the form
        ' ***************************************************

        txtMessage.Text = ""
        Me.BackColor = frmIMSH000.BackColor
        lstItems.Clear()

        ' set labels to match background
        lblChecklistType.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        ' Labels use the shared label colour, clickable text captions use the enabled colour and
        ' display-only fields use the disabled colour.
        lblItems.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblLanguage.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblMartialArt.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)

        txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrint.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtUpdate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        txtChecklistDesc.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtLanguage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMartialArt.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        lstItems.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        picPrint.Enabled = True
        txtPrint.Enabled = True
        ' Update stays off until a row is selected, because the values it passes are set only in
        ' lstItems_SelectedIndexChanged.
        picUpdate.Enabled = False
        txtUpdate.Enabled = False

        txtLanguage.Text = ""
        txtMartialArt.Text = ""

        ' get the language and martial art
        Call OpenLocalDatabaseConnection()

        ' if unable to open the database - stop here
        If pszDatabaseStatus = "none" Then Exit Sub ' can't open database

        ' Joins the checklist to its 'LA' common code so column 0 is the language description in
        ' the default language; column 2 is the checklist's own language code, aliased to separate
        ' it from tblCommonCodes.cc_language.
        pszSQL = "SELECT ch_common_desc,cc_martial_art,tblStudentChecklists.cc_language as szLanguage,cc_checklist_type "
        pszSQL = pszSQL & "FROM tblStudentChecklists,tblCommonCodes "
        pszSQL = pszSQL & "WHERE ky_student_id = " & pintStudentID & " "
        pszSQL = pszSQL & "And tblCommonCodes.cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_type = 'LA' AND cc_common_value = tblStudentChecklists.cc_language "
        pszSQL = pszSQL & "AND ky_student_checklist_id = ?"

        ' OleDb parameters are positional, so the first ? gets the default language and the second
        ' the checklist ID, in the SQL's order; a non-numeric txtChecklistID makes CInt fail,
        ' which the Err check below reports.
        Dim cmdLanguage As OleDb.OleDbCommand = New OleDb.OleDbCommand(pszSQL, cn)
        cmdLanguage.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        cmdLanguage.Parameters.AddWithValue("?", CInt(txtChecklistID.Text))
        Dim drLanguage As OleDb.OleDbDataReader = cmdLanguage.ExecuteReader

        ' With On Error Resume Next, failures show up only in Err.Number, so each step checks it,
        ' logs the code and the SQL, shows the message and closes the connection before leaving.
        If Err.Number <> 0 Then
            pszErrorText = "H05E-03 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H05E-03 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        If drLanguage.HasRows Then
            drLanguage.Read()
            ' Column 1 is the martial art code; txtMartialArt holds it only until the 'MA' lookup
            ' below replaces it with a description.
            txtLanguage.Text = Trim(drLanguage.Item(0).ToString)
            txtMartialArt.Text = Trim(drLanguage.Item(1).ToString)
            pszH05EMartialArt = Trim(drLanguage.Item(1).ToString)
            pszH05ELanguage = Trim(drLanguage.Item(2).ToString)
            pszH05EChecklistType = Trim(drLanguage.Item(3).ToString)
            If Err.Number <> 0 Then
                pszErrorText = "H05E-06 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H05E-06 " & pszSQL
                WriteDiagnostics()
                drLanguage.Close()
                cn.Close()
                Exit Sub
            End If
        Else
            ' With no checklist row, the three filter values are set to empty strings, so
            ' FillChecklistItems filters on empty values; Err.Clear lets later checks start fresh.
            pszErrorText = "H05E-09 No checklist found for this student " & pintStudentID & " and language " & pszDefaultLanguage & " ID = " & txtChecklistID.Text
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H05E-09 " & pszSQL
            WriteDiagnostics()
            pszH05EMartialArt = ""
            pszH05ELanguage = ""
            pszH05EChecklistType = ""
            Err.Clear()
        End If
        drLanguage.Close()

        ' get the martial arts - this feature should be optional 

        pszSQL = "SELECT ch_common_desc FROM tblCommonCodes "
        ' Translates the martial art code into its description in the default language; the second
        ' ? takes txtMartialArt, which still holds the code at this point.
        pszSQL = pszSQL & "WHERE cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_type = 'MA' AND cc_common_value = ?"

        cmdLanguage = New OleDb.OleDbCommand(pszSQL, cn)
        cmdLanguage.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        cmdLanguage.Parameters.AddWithValue("?", Trim(txtMartialArt.Text))
        drLanguage = cmdLanguage.ExecuteReader

        If Err.Number <> 0 Then
            pszErrorText = "H05E-12 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H05E-12 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        If drLanguage.HasRows Then
            drLanguage.Read()
            txtMartialArt.Text = Trim(drLanguage.Item(0).ToString)
            If Err.Number <> 0 Then
                pszErrorText = "H05E-15 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H05E-15 " & pszSQL
                WriteDiagnostics()
                drLanguage.Close()
                cn.Close()
                Exit Sub
            End If
        Else
            ' A missing description is not fatal: the message is shown, txtMartialArt keeps the
            ' code and loading continues.
            pszErrorText = "H05E-18 No martial art common code found for " & txtMartialArt.Text & " and language " & pszDefaultLanguage
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H05E-18 " & pszSQL
            WriteDiagnostics()
            Err.Clear()
        End If
        drLanguage.Close()

        ' Closed here because FillChecklistItems opens the connection again itself.
        cn.Close()

        ' Must run after the first query, since it filters on the pszH05E values set there.
        Call FillChecklistItems()
        If Err.Number <> 0 Then
            pszErrorText = "H05E-21 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    Private Sub FillChecklistItems()
        ' Reused for every row; elements 0 and 1 carry the sequence and description shown in the
        ' two columns.
        Dim szItem(2) As String
        On Error Resume Next

        Dim lvItems As ListViewItem

        ' ListView.Clear removes columns as well as items, so re-adding the columns below on every
        ' fill does not duplicate them.
        lstItems.Clear()

        ' open the local database connection
        Call OpenLocalDatabaseConnection()
        ' if unable to open the database - stop here
        If pszDatabaseStatus = "none" Then Exit Sub ' can't open database

        ' Create columns for the items and subitems.
        lstItems.Columns.Add("Sequence", 100, HorizontalAlignment.Right)
        lstItems.Columns.Add("Description", 500, HorizontalAlignment.Left)

        ' Ordering by int_sequence makes list position, array index and sequence order agree.
        pszSQL = "SELECT int_sequence,ch_checklist_desc,ky_student_checklist_id,ch_item_image_filename FROM tblStudentChecklists "
        pszSQL = pszSQL & "WHERE ky_student_id = " & pintStudentID & " "
        pszSQL = pszSQL & "AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_martial_art = ? "
        pszSQL = pszSQL & "AND cc_checklist_type = ? "

        pszSQL = pszSQL & "ORDER BY int_sequence"

        ' The three positional parameters are bound in SQL order (language, martial art, type);
        ' If(x, "") passes an empty string in place of Nothing.
        Dim cmdItem As OleDb.OleDbCommand = New OleDb.OleDbCommand(pszSQL, cn)
        cmdItem.Parameters.AddWithValue("?", If(pszH05ELanguage, ""))
        cmdItem.Parameters.AddWithValue("?", If(pszH05EMartialArt, ""))
        cmdItem.Parameters.AddWithValue("?", If(pszH05EChecklistType, ""))
        Dim drItem As OleDb.OleDbDataReader = cmdItem.ExecuteReader

        If Err.Number <> 0 Then
            pszErrorText = "H05E-24 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H05E-24 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        ' Restarts at 0 on each fill; each row grows the arrays by one with ReDim Preserve. After
        ' three rows, pintH05EIndex is 3 and the arrays run 0 to 2.
        pintH05EIndex = 0
        If drItem.HasRows Then
            Do While drItem.Read()
                szItem(0) = Trim(drItem.Item(0).ToString)
                szItem(1) = Trim(drItem.Item(1).ToString)
                lvItems = New ListViewItem(szItem)
                lstItems.Items.Add(lvItems)

                ReDim Preserve arrChecklistItemDescriptions(pintH05EIndex)
                arrChecklistItemDescriptions(pintH05EIndex) = Trim(drItem.Item(1).ToString)
                ReDim Preserve arrChecklistIDs(pintH05EIndex)
                ' The ID is read as text and converted on assignment into the Integer array.
                arrChecklistIDs(pintH05EIndex) = drItem.Item(2).ToString
                ReDim Preserve arrItemImageFilenames(pintH05EIndex)
                arrItemImageFilenames(pintH05EIndex) = Trim(drItem.Item(3).ToString)
                pintH05EIndex = pintH05EIndex + 1
                If Err.Number <> 0 Then
                    pszErrorText = "H05E-27 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H05E-27 " & pszSQL
                    WriteDiagnostics()
                    ' Stops reading at the first error, keeping the rows already loaded.
                    Exit Do
                End If
            Loop
        Else
            ' An empty result leaves pintH05EIndex at 0, so a later export writes no entries.
            pszErrorText = "H05E-30 no checklist items found"
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H05E-30 " & pszSQL
            WriteDiagnostics()
        End If
        drItem.Close()
        cn.Close()
        If Err.Number <> 0 Then
            pszErrorText = "H05E-33 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub
    Private Sub lstItems_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstItems.SelectedIndexChanged
        On Error Resume Next

        ' SelectedIndexChanged also fires when the selection is cleared, hence the guard.
        If lstItems.SelectedItems.Count < 1 Then Exit Sub
        txtMessage.Text = ""
        ' The list position is used directly as the array index, which holds because rows and
        ' arrays are filled together.
        pintH05EChecklistID = arrChecklistIDs(lstItems.SelectedIndices(0))
        pszH05EChecklistItemDesc = arrChecklistItemDescriptions(lstItems.SelectedIndices(0))
        pszH05EItemImageFilename = arrItemImageFilenames(lstItems.SelectedIndices(0))
        txtUpdate.Enabled = True
        picUpdate.Enabled = True

        If Err.Number <> 0 Then
            pszErrorText = "H05E-36 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        ' Text captions forward to the picture-box handlers so clicking either control does the
        ' same thing.
        Call picMenu_Click(picMenu, New System.EventArgs())
    End Sub

    Private Sub txtPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrint.Click
        Call picPrint_Click(picPrint, New System.EventArgs())
    End Sub

    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
        Call picPrior_Click(picPrior, New System.EventArgs())
    End Sub

    Private Sub txtUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUpdate.Click
        Call picUpdate_Click(picUpdate, New System.EventArgs())
    End Sub

    Private Sub picMenu_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles picMenu.Click
        ' Hides rather than closes, since closing runs EndTheApp.
        Me.Hide()
        frmIMSH000.Show()
    End Sub
    Private Sub picPrint_Click(eventSender As Object, eventArgs As EventArgs) Handles picPrint.Click
        On Error Resume Next

        Dim i As Integer
        Dim j As Integer
        Dim szFilename As String
        Dim szItemFilename As String
        Dim szWhiteFilename As String = pszFilePath & "\Images\White.jpg"

        ' The file is named from the type, language and martial art codes; an existing file is
        ' deleted first, and if that fails nothing is built.
        szFilename = pszFilePath & "\Exports\Student_Checklist_" & pszH05EChecklistType & "_" & pszH05ELanguage & "_" & pszH05EMartialArt & ".rtf"
        If My.Computer.FileSystem.FileExists(szFilename) Then
            My.Computer.FileSystem.DeleteFile(szFilename)
            If Err.Number <> 0 Then
                pszErrorText = "H05E-39 This user is not authorized to delete " & szFilename & " error " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                Exit Sub
            End If
        End If
        ' Each piece is put on the clipboard and pasted at the caret, so every entry is appended
        ' in order: description, newline, image, newline.
        rtbPackingList.Clear()
        j = 0
        For i = 0 To pintH05EIndex - 1
            Clipboard.SetText(arrChecklistItemDescriptions(i))
            rtbPackingList.Paste()
            Clipboard.SetText(vbNewLine)
            rtbPackingList.Paste()
            If arrItemImageFilenames(i) = "none" Then
                szItemFilename = szWhiteFilename
            Else
                szItemFilename = pszFilePath & "\Images\" & arrItemImageFilenames(i)
            End If
            ' Disposed after pasting, which releases the image file.
            Dim imgItem As System.Drawing.Image = Image.FromFile(szItemFilename)
            Clipboard.SetImage(imgItem)
            rtbPackingList.Paste()
            imgItem.Dispose()
            Clipboard.SetText(vbNewLine)
            rtbPackingList.Paste()
            ' Counts entries on the current page. After the fourth entry j becomes 4, a form feed
            ' is pasted and j resets, giving four items per page.
            j = j + 1
            If j > 3 Then
                Clipboard.SetText(vbFormFeed)
                rtbPackingList.Paste()
                j = 0
            End If
            ' Any error ends the loop, but the file is still saved below with the entries pasted
            ' so far.
            If Err.Number <> 0 Then
                pszErrorText = "H05E-42 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                Exit For
            End If
        Next i
        rtbPackingList.SaveFile(szFilename)
        If Err.Number <> 0 Then
            pszErrorText = "H05E-45 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
        Else
            ' The count reported is pintH05EIndex, the number of items loaded.
            pszErrorText = "H05E-48 " & pintH05EIndex & " entries written in " & szFilename
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
        End If

    End Sub

    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
        Me.Hide()
        frmIMSH059.Show()
    End Sub

    Private Sub picUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picUpdate.Click
        Me.Hide()
        ' Passes the selected item to frmIMSH060 before showing it; the integer ID becomes text on
        ' assignment.
        frmIMSH060.txtChecklistID.Text = pintH05EChecklistID
        frmIMSH060.txtDescription.Text = pszH05EChecklistItemDesc
        frmIMSH060.txtItemImageFilename.Text = pszH05EItemImageFilename
        frmIMSH060.Show()
    End Sub

    Private Sub frmIMSH05E_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Copies Cancel before EndTheApp and writes it back afterwards, so this handler leaves the
        ' cancel setting as it found it.
        Dim Cancel As Short = eventArgs.Cancel
        Call EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub frmIMSH05E_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
        On Error Resume Next
        ' A right-click opens frmIMSH025 with this form's name and caption in txtFrom.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H05E-096 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub

End Class
