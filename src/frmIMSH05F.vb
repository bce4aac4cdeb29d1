' Lets a user add an item to, or delete an item from, one student's checklist held in
' tblStudentChecklists. On each activation it reads the checklist row whose key is in
' txtChecklistID and caches that row's martial art, language and checklist type. It then turns the
' martial art code into its description in the default language and calls FillChecklistItems to
' list the checklist's items in sequence order. FillChecklistItems keeps arrChecklistIDs parallel
' to the list rows, so a selected row maps back to a primary key for delete, while add inserts
' using the three cached values. Errors are trapped with On Error Resume Next, tested through
' Err.Number and reported by setting pszErrorText before each WriteDiagnostics call.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Public Class frmIMSH05F
	Inherits System.Windows.Forms.Form
	'=================================================================================================
	' Heron - A Martial Arts Studio Management Program
	' frmIMSH05F - Form used to DELETE an ITEM from or ADD an ITEM to an existing student checklist
	'=================================================================================================
    'Local Variables
	Dim pintH05FChecklistID As Integer			' Primary Key for tblChecklists & tblStudentChecklists
	''' <summary>
	''' After FillChecklistItems this equals the number of rows loaded, which is also the next free
	''' slot in arrChecklistIDs.
	''' </summary>
	Dim pintH05FIndex As Integer				' Index thru instance of listview
	''' <summary>
	''' Checklist type, language and martial art are cached as raw codes from the checklist row in
	''' Activated; they filter FillChecklistItems and fill the insert, and are set to "" when no row
	''' is found.
	''' </summary>
	Dim pszH05FChecklistType As String			' Checklist type
	Dim pszH05FLanguage As String				' Language assigned to checklist
	Dim pszH05FMartialArt As String			' Martial art
	''' <summary>
	''' Element i holds the primary key of list row i, so the array and lstItems must be rebuilt
	''' together.
	''' </summary>
	Dim arrChecklistIDs() As Integer			' Primary keys to tblStudentChecklists
	''' <summary>
	''' Places the form at the top-left corner and copies the main form's size and icon; with On
	''' Error Resume Next any failure here is skipped without a message.
	''' </summary>
	Private Sub frmIMSH05F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		On Error Resume Next
		' Set form to normal state
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Top = 0
		Me.Left = 0
		Me.Width = frmIMSH000.Width
		Me.Height = frmIMSH000.Height
		Me.Icon = frmIMSH000.Icon
	End Sub
	Private Sub frmIMSH05F_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		' Activated runs each time the form gains focus, so the form is reset and the list is
		' reloaded whenever it is shown again.
		On Error Resume Next
		' Record form activation
        pszErrorText = "H05F-01 activated at = " & Now
        ' WriteDiagnostics takes its text from the shared pszErrorText, so that variable is set
        ' before every call in this form.
        WriteDiagnostics()
        ' Clear any text in message box
        txtMessage.Text = ""
		' Set text and background color
		Me.BackColor = frmIMSH000.BackColor
		' Clear list box
		lstItems.Clear()
		' Populate label background color
		lblChecklistType.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblDescription.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblItems.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblLanguage.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblMartialArt.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblSequence.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		' Populate entry text box background color
		txtAdd.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtDelete.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtPrior.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtDescription.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtSequence.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		' Populate text boxes that cannot be updated (locked) with disabled background color
		txtChecklistType.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
		txtLanguage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
		txtMartialArt.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
		txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
		' Populate list box background colors
		lstItems.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		' Add starts enabled; delete stays disabled until a row is selected, because only then
		' does pintH05FChecklistID hold a key.
		picAdd.Enabled = True
		txtAdd.Enabled = True
		picDelete.Enabled = False
		txtDelete.Enabled = False
		' Reset item text boxes
        txtDescription.Text = ""
        txtLanguage.Text = ""
        txtMartialArt.Text = ""
        txtSequence.Text = ""
        ' Get the Checklist Type
        OpenLocalDatabaseConnection()
        ' When no connection is available the form stays with blank fields and an empty list.
        If pszDatabaseStatus = "none" Then Exit Sub
        ' The join with the 'LA' common code gives the language description (column 0, shown),
        ' while column 2 keeps the raw language code that is cached for later queries.
        pszSQL = "SELECT ch_common_desc,cc_martial_art,tblStudentChecklists.cc_language as szLanguage,cc_checklist_type "
        pszSQL = pszSQL & "FROM tblStudentChecklists,tblCommonCodes "
        pszSQL = pszSQL & "WHERE ky_student_id = " & pintStudentID & " "
        ' British filter 02/05/2011 - Default Language
        pszSQL = pszSQL & "And tblCommonCodes.cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_type = 'LA' AND cc_common_value = tblStudentChecklists.cc_language "
        ' The checklist key is read from txtChecklistID, which must hold a number before the form
        ' is activated.
        pszSQL = pszSQL & "AND ky_student_checklist_id = " & txtChecklistID.Text
        Dim cmd As New OleDbCommand(pszSQL, cn)
        ' If(...,"") passes an empty string when the default language variable is Nothing.
        cmd.Parameters.AddWithValue("@DefaultLanguage", If(pszDefaultLanguage, ""))
        Dim rs As OleDbDataReader = cmd.ExecuteReader
        ' With errors resumed, a failed ExecuteReader leaves rs unusable, so Err is checked before
        ' the reader is touched.
        If Err.Number <> 0 Then
            pszErrorText = "H05F-03 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H05F-03 " & pszSQL
            WriteDiagnostics()
            cn.Close()
        Else
            If rs.HasRows Then
                ' Only the first row is read, since the key selects a single checklist row.
                rs.Read()
                txtLanguage.Text = Trim(rs.Item(0).ToString)
                txtMartialArt.Text = Trim(rs.Item(1).ToString)
                pszH05FMartialArt = Trim(rs.Item(1).ToString)
                pszH05FLanguage = Trim(rs.Item(2).ToString)
                pszH05FChecklistType = Trim(rs.Item(3).ToString)
                If Err.Number <> 0 Then
                    pszErrorText = "H05F-06 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H05F-06 " & pszSQL
                    WriteDiagnostics()
                    rs.Close()
                    cn.Close()
                    Exit Sub
                End If
            Else
                ' When nothing matches, the cached values become empty and Err is cleared, so the
                ' code still goes on to translate the martial art and fill the list.
                pszErrorText = "H05F-09 No checklist found for this student " & pintStudentID & " and language " & pszDefaultLanguage & " ID = " & txtChecklistID.Text
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H05F-09 " & pszSQL
                WriteDiagnostics()
                pszH05FMartialArt = ""
                pszH05FLanguage = ""
                pszH05FChecklistType = ""
                Err.Clear()
            End If
            ' The reader is closed before cn runs the next command, because an OleDb connection
            ' cannot run a second command while a reader is open.
            rs.Close()
            ' Translate the martial art code to the language specified for the master checklist
            pszSQL = "SELECT ch_common_desc FROM tblCommonCodes "
            ' British filter 02/05/2011 - Default Language
            pszSQL = pszSQL & "WHERE cc_language = ? "
            pszSQL = pszSQL & "AND cc_common_type = 'MA' AND cc_common_value = ?"
            cmd = New OleDbCommand(pszSQL, cn)
            cmd.Parameters.AddWithValue("@DefaultLanguage", If(pszDefaultLanguage, ""))
            ' txtMartialArt still holds the raw code from column 1 at this point, which is what
            ' the lookup matches on.
            cmd.Parameters.AddWithValue("@MartialArt", Trim(txtMartialArt.Text))
            rs = cmd.ExecuteReader
            If Err.Number <> 0 Then
                pszErrorText = "H05F-12 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H05F-12 " & pszSQL
                WriteDiagnostics()
                cn.Close()
            Else
                If rs.HasRows Then
                    rs.Read()
                    ' Only the displayed text becomes the description; pszH05FMartialArt keeps the
                    ' code that the item queries and the insert use.
                    txtMartialArt.Text = Trim(rs.Item(0).ToString)
                    If Err.Number <> 0 Then
                        pszErrorText = "H05F-15 " & Err.Number & " " & Err.Description
                        WriteDiagnostics()
                        txtMessage.Text = pszErrorText
                        pszErrorText = "H05F-15 " & pszSQL
                        WriteDiagnostics()
                        rs.Close()
                        cn.Close()
                        Exit Sub
                    End If
                Else
                    ' With no translation found, the raw code stays on screen.
                    pszErrorText = "H05F-18 No martial art common code found for " & txtMartialArt.Text & " and language " & pszDefaultLanguage
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H05F-18 " & pszSQL
                    WriteDiagnostics()
                    Err.Clear()
                End If
                rs.Close()
                ' The connection is closed first because FillChecklistItems opens its own.
                cn.Close()
                FillChecklistItems()
                If Err.Number <> 0 Then
                    pszErrorText = "H05F-21 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                End If
            End If
        End If
    End Sub
	''' <summary>
	''' Rebuilds the list view and arrChecklistIDs from every tblStudentChecklists row matching the
	''' student and the three cached values, then resets the add and delete buttons.
	''' </summary>
	Private Sub FillChecklistItems()
		On Error Resume Next
		' Load a local list with the checklist items for this checklist
		Dim arrSubItem(2) As String
		Dim objListItem As System.Windows.Forms.ListViewItem
		' Clear the list
		lstItems.Clear()
		' Open a connection to the database
		OpenLocalDatabaseConnection()
		If pszDatabaseStatus = "none" Then Exit Sub
        ' Create columns for our listbox
        lstItems.Columns.Add("Sequence", 100, HorizontalAlignment.Right)
		lstItems.Columns.Add("Description", 500, HorizontalAlignment.Left)
		' Construct SQL Statement
		pszSQL = "SELECT int_sequence,ch_checklist_desc,ky_student_checklist_id FROM tblStudentChecklists "
		pszSQL = pszSQL & "WHERE ky_student_id = " & pintStudentID & " "
		pszSQL = pszSQL & "AND cc_language = ? "
		pszSQL = pszSQL & "AND cc_martial_art = ? "
		pszSQL = pszSQL & "AND cc_checklist_type = ? "
		pszSQL = pszSQL & "ORDER BY int_sequence"
		Dim cmd As New OleDbCommand(pszSQL, cn)
		cmd.Parameters.AddWithValue("@Language", If(pszH05FLanguage, ""))
		cmd.Parameters.AddWithValue("@MartialArt", If(pszH05FMartialArt, ""))
		cmd.Parameters.AddWithValue("@ChecklistType", If(pszH05FChecklistType, ""))
		Dim rs As OleDbDataReader = cmd.ExecuteReader
		If Err.Number <> 0 Then
			pszErrorText = "H05F-24 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H05F-24 " & pszSQL
			WriteDiagnostics()
			cn.Close()
		Else
			' Restarting at 0 makes the array be overwritten from its first slot on each reload.
			pintH05FIndex = 0
			If rs.HasRows Then
				While rs.Read
					' If we have found an item then insert it into the list box
					arrSubItem(0) = Trim(rs.Item(0).ToString)
					arrSubItem(1) = Trim(rs.Item(1).ToString)
					objListItem = New System.Windows.Forms.ListViewItem(arrSubItem)
					lstItems.Items.Add(objListItem)
					' Expand the list of primary keys
					ReDim Preserve arrChecklistIDs(pintH05FIndex)
					' The key comes back as text and is converted to Integer implicitly under
					' Option Strict Off.
					arrChecklistIDs(pintH05FIndex) = rs.Item(2).ToString
					pintH05FIndex = pintH05FIndex + 1
					If Err.Number <> 0 Then
						pszErrorText = "H05F-27 " & Err.Number & " " & Err.Description
						WriteDiagnostics()
						txtMessage.Text = pszErrorText
						pszErrorText = "H05F-27 " & pszSQL
						WriteDiagnostics()
						' On an error the remaining rows are not loaded, leaving a partial list.
						Exit While
					End If
				End While
			Else
				pszErrorText = "H05F-30 no checklist items found"
				WriteDiagnostics()
				txtMessage.Text = pszErrorText
				pszErrorText = "H05F-30 " & pszSQL
				WriteDiagnostics()
			End If
			' After a reload no row is selected, so delete is disabled again.
			picAdd.Enabled = True
			txtAdd.Enabled = True
			picDelete.Enabled = False
			txtDelete.Enabled = False
			rs.Close()
			cn.Close()
			If Err.Number <> 0 Then
				pszErrorText = "H05F-33 " & Err.Number & " " & Err.Description
				WriteDiagnostics()
			End If
		End If
	End Sub
	''' <summary>
	''' Copies the chosen row into the edit boxes and enables delete; the event also fires when a
	''' selection is cleared, which the count check ignores.
	''' </summary>
	Private Sub lstItems_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstItems.SelectedIndexChanged
		On Error Resume Next
		' Fill text boxes with the selected item
		If lstItems.SelectedItems.Count < 1 Then Exit Sub
		txtMessage.Text = ""
		' The selected row's index picks the matching key from the parallel array.
		pintH05FChecklistID = arrChecklistIDs(lstItems.SelectedIndices.Item(0))
		txtSequence.Text = lstItems.SelectedItems.Item(0).SubItems(0).Text
		txtDescription.Text = lstItems.SelectedItems.Item(0).SubItems(1).Text
		txtDelete.Enabled = True
		picDelete.Enabled = True
		If Err.Number <> 0 Then
			pszErrorText = "H05F-36 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
		End If
	End Sub
    ''' <summary>
    ''' Each text caption forwards its click to the matching picture handler, so both controls act
    ''' the same.
    ''' </summary>
    Private Sub txtAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAdd.Click
        Call picAdd_Click(picAdd, New System.EventArgs())
    End Sub
    Private Sub txtDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDelete.Click
        Call picDelete_Click(picDelete, New System.EventArgs())
    End Sub
    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        Call picMenu_Click(picMenu, New System.EventArgs())
    End Sub
    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
        Call picPrior_Click(picPrior, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' Validates the description and sequence, runs the description through CleanTheString, inserts
    ''' a new row with the cached checklist values and reloads the list.
    ''' </summary>
    Private Sub picAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picAdd.Click
		On Error Resume Next
		' Clear Message text
		txtMessage.Text = ""
		' Do we have a description?
		If Len(Trim(txtDescription.Text)) = 0 Then
			txtMessage.Text = "H05F-39 Description cannot be blank"
			Exit Sub
		End If
		' Is the sequence number numeric and greater than zero?
		If IsNumeric(txtSequence.Text) = False Then
			txtMessage.Text = "H05F-45 Sequence must be numeric"
			Exit Sub
		Else
			' CInt rounds to the nearest even whole number, so "2.5" is stored as 2 and "-0.4"
			' becomes 0, which passes this check.
			If CInt(txtSequence.Text) < 0 Then
				txtMessage.Text = "H05F-42 Sequence must be greater than or equal to zero"
				Exit Sub
			End If
		End If
		' Do we have anything to add?
		pszCleanString = Trim(txtDescription.Text)
		CleanTheString()
		' Replace description with clean string
		txtDescription.Text = pszCleanString
		' Open the local database
		OpenLocalDatabaseConnection()
		If pszDatabaseStatus = "none" Then Exit Sub
        ' Setup an Insert statement
        ' 12/31/2010 - Set image filename to None on item insert
        pszSQL = "INSERT INTO tblStudentChecklists (ky_student_id,cc_martial_art,cc_language,"
        pszSQL = pszSQL & "ch_checklist_desc,int_sequence,cc_checklist_type,ch_item_image_filename) VALUES ("
        ' The placeholders are filled in order by martial art, language, description and checklist
        ' type, matching the parameters added below.
        pszSQL = pszSQL & pintStudentID & ",?,"
        pszSQL = pszSQL & "?,?,"
        ' The sequence goes into the SQL as the validated whole number, and the image filename is
        ' always stored as 'none'.
        pszSQL = pszSQL & CInt(txtSequence.Text) & ",?,'none')"
        Dim cmd As New OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("@MartialArt", Trim(pszH05FMartialArt))
        cmd.Parameters.AddWithValue("@Language", Trim(pszH05FLanguage))
        cmd.Parameters.AddWithValue("@Description", Trim(txtDescription.Text))
        cmd.Parameters.AddWithValue("@ChecklistType", Trim(pszH05FChecklistType))
        cmd.ExecuteNonQuery()
        If Err.Number <> 0 Then
            pszErrorText = "H05F-48 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H05F-48 " & pszSQL
            WriteDiagnostics()
        Else
            txtMessage.Text = "H05F-51 Add successful"
        End If
        cn.Close()
        ' Reloading shows the new item in its sequence position; the edit boxes keep their values,
        ' so another similar item can be added quickly.
        FillChecklistItems()
    End Sub
	''' <summary>
	''' Deletes the row whose key was stored by the last selection, then reloads the list; delete is
	''' enabled only after a selection.
	''' </summary>
	Private Sub picDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picDelete.Click
		On Error Resume Next
		' Clear Message text
		txtMessage.Text = ""
		' Open the database
		OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub
        ' Setup a delete command
        pszSQL = "DELETE FROM tblStudentChecklists WHERE ky_student_checklist_id = "
		pszSQL = pszSQL & pintH05FChecklistID
		Dim cmd As New OleDbCommand(pszSQL, cn)
		cmd.ExecuteNonQuery()
		If Err.Number <> 0 Then
			pszErrorText = "H05F-54 " & Err.Number & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H05F-54 " & pszSQL
			WriteDiagnostics()
		Else
			' Delete is turned off because the removed row's key is still held in
			' pintH05FChecklistID.
			picDelete.Enabled = False
			txtDelete.Enabled = False
			txtMessage.Text = "H05F-57 Delete successful"
		End If
		cn.Close()
		FillChecklistItems()
	End Sub
    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        ' Return to Main Menu
        Me.Hide()
        frmIMSH000.Show()
	End Sub
    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
        ' We don't need to verify that we have a checklist ID - validated upon form entry
        ' Return to prior screen
        Me.Hide()
        ' Goes back to frmIMSH059, which this form returns to.
        frmIMSH059.Show()
	End Sub
	Private Sub frmIMSH05F_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		' Closing this form calls EndTheApp; the Cancel flag is passed back unchanged by this
		' method.
		Dim Cancel As Boolean = eventArgs.Cancel
		EndTheApp()
		eventArgs.Cancel = Cancel
	End Sub
    Private Sub frmIMSH05F_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        On Error Resume Next
        ' A right-click opens frmIMSH025 with this form's name and caption placed in its txtFrom
        ' box.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H05F-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub
End Class
