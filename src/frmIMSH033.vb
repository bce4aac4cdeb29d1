' Lists disability categories from the common codes table, then the syndromes of the chosen
' category, and passes the chosen category or syndrome to other forms through their text boxes.
' Each time the form is activated it recolours controls, clears both lists, disables the
' selection-dependent buttons and reloads the categories. Picking a category fills the syndrome
' list, and picking a syndrome enables the syndrome buttons. Each list has a parallel array
' holding the key for each item, so the item at list position i has its key at array index i. Each
' query opens the shared connection cn and closes it before returning, and errors go through
' WriteDiagnostics with H033 codes.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.OleDb

Partial Public Class frmIMSH033
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Code and description of the last selected category, sent on to frmIMSH038 and frmIMSH041.
    ''' </summary>
    Dim pszH033CategoryCode As String
	Dim pszH033CategoryDesc As String
	Dim pszH033SchoolName As String
	Dim pszH033SyndromeDescription As String
	''' <summary>
	''' ID of the selected syndrome, where 0 means none is selected; it is reset on activation and
	''' when the syndrome selection is cleared.
	''' </summary>
	Dim pintH033SyndromeID As Integer
	''' <summary>
	''' Running position shared by both fill loops, which reset it to 0 before reading rows.
	''' </summary>
	Dim pintH033Index As Integer
	''' <summary>
	''' Parallel to lstSyndromes: entry i is the ky_syndrome_id of list item i.
	''' </summary>
	Dim arrSyndromeIDs() As Integer
	''' <summary>
	''' Parallel to lstCategories: entry i is the cc_common_value of list item i.
	''' </summary>
	Dim arrCategoryCodes() As String
	
	Private Sub frmIMSH033_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' With On Error Resume Next, a failed read of frmIMSH000 leaves the remaining properties
		' as they were instead of stopping the load.
		On Error Resume Next
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Top = 0
        Me.Left = 0
        ' The size is copied from frmIMSH000, so moving between forms keeps the same window size.
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
		Me.Icon = frmIMSH000.Icon
	End Sub
	
	''' <summary>
	''' Activated fires again whenever this hidden form is shown and focused, so the lists are
	''' rebuilt from the database on every return.
	''' </summary>
	Private Sub frmIMSH033_Activated(ByVal sender As System.Object, ByVal e As EventArgs) Handles Me.Activated
        On Error Resume Next
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        txtMessage.Text = ""
        pszErrorText = "H033-01 activated at  " & Now
        Call WriteDiagnostics()

        Me.BackColor = frmIMSH000.BackColor
		lstCategories.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		lstSyndromes.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lblCategories.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblSyndromes.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        cmdAddSyndrome.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		cmdDNASurvey.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		cmdGenes.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		cmdGenesCategory.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		cmdGenesChromosomes.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        cmdAssociateGenes.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        ' This overrides the enabled colour set a few lines above, matching the button being
        ' disabled below until a category is chosen.
        cmdGenesCategory.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        cmdUpdateSyndrome.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        lstCategories.Items.Clear()
		lstSyndromes.Items.Clear()

        cmdAssociateGenes.Enabled = False
        cmdGenesCategory.Enabled = False
        cmdUpdateSyndrome.Enabled = False

        ' Until a syndrome is picked, any syndrome button that is still enabled passes ID 0.
        pintH033SyndromeID = 0

        Call OpenLocalDatabaseConnection()

		' If no connection was opened, the lists stay empty and no error is shown here.
		If pszDatabaseStatus = "none" Then Exit Sub

		pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
		' OleDb parameters are matched by position, not by name, so the order of AddWithValue
		' calls must match the order of the ? marks.
		pszSQL = pszSQL & "WHERE cc_common_type = 'SC' AND cc_language = ? "
		' The value 'AA' is left out of the category list.
		pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
		pszSQL = pszSQL & "ORDER BY ch_common_desc"
		Dim READER_A033 As OleDbDataReader
		Dim CMD_A033 As OleDbCommand = New OleDbCommand(pszSQL, cn)
		' Appending "" turns a Nothing language into an empty string before it is bound.
		CMD_A033.Parameters.AddWithValue("?", pszDefaultLanguage & "")
		READER_A033 = CMD_A033.ExecuteReader
		' Under Resume Next a failed ExecuteReader leaves the reader as Nothing, so the error must
		' be caught here before any read is attempted.
		If Err.Number <> 0 Then
			pszErrorText = "H033-03 " & Err.Number & " " & Err.Description
			Call WriteDiagnostics()
			txtMessage.Text = pszErrorText

			pszErrorText = "H033-03 " & pszSQL
			Call WriteDiagnostics()

			cn.Close()
			
			Exit Sub
		End If

		pintH033Index = 0
		If READER_A033.HasRows = True Then
			Do While READER_A033.Read()
                lstCategories.Items.Add(Trim(READER_A033.Item(0).ToString))
                ' The array is grown by one slot per row, so its upper bound equals the current
                ' index; after three rows its bounds are 0 to 2, matching three list items.
                ReDim Preserve arrCategoryCodes(pintH033Index + 0)
				arrCategoryCodes(pintH033Index) = Trim(READER_A033.Item(1).ToString)
				pintH033Index = pintH033Index + 1
				' Errors inside the loop do not stop it under Resume Next, so each row checks Err
				' and leaves the loop on the first failure; the reader is still closed afterwards.
				If Err.Number <> 0 Then
					pszErrorText = "H033-06 " & Err.Number & " " & Err.Description
					Call WriteDiagnostics()
					txtMessage.Text = pszErrorText

					pszErrorText = "H033-06 " & pszSQL
					Call WriteDiagnostics()
					Exit Do
				End If
			Loop 
		Else
			' An empty result is shown to the user as well as logged.
			pszErrorText = "H033-09 No disability categories found in common codes (SC)"
			Call WriteDiagnostics()
			txtMessage.Text = pszErrorText
		End If
		READER_A033.Close()
		
		' The connection is closed after every query and reopened by the next handler that needs
		' it.
		cn.Close()

		' This final check logs errors raised while closing the reader or the connection; it does
		' not show them in txtMessage.
		If Err.Number <> 0 Then
			pszErrorText = "H033-12 " & Err.Number & " " & Err.Description
			Call WriteDiagnostics()
		End If

	End Sub
	
	Private Sub lstCategories_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles lstCategories.SelectedIndexChanged
        On Error Resume Next

        ' The list position indexes arrCategoryCodes directly because both were filled row by row
        ' in the same loop.
        pszH033CategoryCode = Trim(arrCategoryCodes(lstCategories.SelectedIndices.Item(0)))
		pszH033CategoryDesc = Trim(lstCategories.Text)

        ' The per-category gene button depends only on a category being chosen, not on a syndrome.
        cmdGenesCategory.Enabled = True
        cmdGenesCategory.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        ' The syndrome list is cleared before the query, so a failed query leaves it empty rather
        ' than showing the previous category's syndromes.
        lstSyndromes.Items.Clear()

        Call OpenLocalDatabaseConnection()
		If pszDatabaseStatus = "none" Then Exit Sub

		pszSQL = "SELECT ch_syndrome_desc,ky_syndrome_id FROM tblSyndromes "
		pszSQL = pszSQL & "WHERE cc_category = ? "
		pszSQL = pszSQL & "ORDER BY ch_syndrome_desc"
		Dim READER_A033 As OleDbDataReader
		Dim CMD_A033 As OleDbCommand = New OleDbCommand(pszSQL, cn)
		' Binds the category code to the single ? in the WHERE clause.
		CMD_A033.Parameters.AddWithValue("?", pszH033CategoryCode & "")
		READER_A033 = CMD_A033.ExecuteReader
		If Err.Number <> 0 Then
			pszErrorText = "H033-15 " & Err.Number & " " & Err.Description
			Call WriteDiagnostics()
			txtMessage.Text = pszErrorText
			
            pszErrorText = "H033-15 " & pszSQL
            Call WriteDiagnostics()

            cn.Close()
            
            Exit Sub
		End If
		
		pintH033Index = 0
		If READER_A033.HasRows = True Then
			Do While READER_A033.Read()
				lstSyndromes.Items.Add(Trim(READER_A033.Item(0).ToString))
				ReDim Preserve arrSyndromeIDs(pintH033Index + 0)
				' CInt raises an error for an ID that is not numeric; the Err check below then
				' logs it and stops the loop.
				arrSyndromeIDs(pintH033Index) = CInt(READER_A033.Item(1).ToString)
				pintH033Index = pintH033Index + 1
				If Err.Number <> 0 Then
					pszErrorText = "H033-18 " & Err.Number & " " & Err.Description
                    Call WriteDiagnostics()
                    txtMessage.Text = pszErrorText

                    pszErrorText = "H033-18 " & pszSQL
                    Call WriteDiagnostics()
                    Exit Do
				End If
			Loop 
		Else
			' A category with no syndromes leaves the list empty and explains why in txtMessage.
			pszErrorText = "H033-21 No syndromes found for this category"
			Call WriteDiagnostics()
			txtMessage.Text = pszErrorText
		End If
		READER_A033.Close()
		
		cn.Close()

		If Err.Number <> 0 Then
			pszErrorText = "H033-24 " & Err.Number & " " & Err.Description
			Call WriteDiagnostics()
		End If

	End Sub
	
	Private Sub lstSyndromes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles lstSyndromes.SelectedIndexChanged
		On Error Resume Next
		' No selection, for example after the list is cleared, returns the form to its no-syndrome
		' state: ID 0, empty description and both syndrome buttons disabled.
		If lstSyndromes.SelectedIndices.Count = 0 Then
			pintH033SyndromeID = 0
			pszH033SyndromeDescription = ""
			cmdAssociateGenes.Enabled = False
			cmdAssociateGenes.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
			cmdUpdateSyndrome.Enabled = False
			cmdUpdateSyndrome.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
			Exit Sub
		End If
		' The ID comes from the parallel array at the same position as the selected item.
		pintH033SyndromeID = arrSyndromeIDs(lstSyndromes.SelectedIndices.Item(0))
		pszH033SyndromeDescription = Trim(lstSyndromes.Text)

        cmdAssociateGenes.Enabled = True
        cmdAssociateGenes.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        cmdUpdateSyndrome.Enabled = True
        cmdUpdateSyndrome.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        If Err.Number <> 0 Then
			pszErrorText = "H033-27 " & Err.Number & " " & Err.Description
			Call WriteDiagnostics()
		End If

	End Sub
	
	Private Sub cmdAddSyndrome_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddSyndrome.Click
		' Hiding keeps this instance alive, and showing it again fires Activated, which reloads
		' the lists.
		Me.Hide()
		frmIMSH034.Show()
	End Sub
	
	Private Sub cmdAssociateGenes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAssociateGenes.Click
		Me.Hide()
		' Values are handed over by writing into text boxes on the target form before it is shown.
		frmIMSH035.txtSyndromeID.Text = CStr(pintH033SyndromeID)
		frmIMSH035.txtDescription.Text = pszH033SyndromeDescription
		frmIMSH035.Show()
	End Sub
	
	Private Sub cmdDNASurvey_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDNASurvey.Click
		Me.Hide()
		frmIMSH036.Show()
	End Sub
	
	Private Sub cmdGenes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGenes.Click
		Me.Hide()
		frmIMSH037.Show()
	End Sub
	
	Private Sub cmdGenesCategory_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGenesCategory.Click

        frmIMSH038.txtCategoryCode.Text = pszH033CategoryCode
        frmIMSH038.txtCategoryDesc.Text = pszH033CategoryDesc
        ' txtReturn carries this form's code to frmIMSH038.
        frmIMSH038.txtReturn.Text = "H033"
        Me.Hide()
        frmIMSH038.Show()
	End Sub
	
	Private Sub cmdGenesChromosomes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGenesChromosomes.Click
		'call a page with a list of genes by chromosome number and on that page select genes by region as well
		Me.Hide()
		frmIMSH039.Show()
	End Sub
	
	Private Sub cmdSummaryStatistics_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSummaryStatistics.Click
		Me.Hide()
		frmIMSH040.Show()
	End Sub
	
	Private Sub cmdUserGenes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUserGenes.Click
		' This button is never disabled here, so with no selection it sends ID 0 and empty
		' strings.
		On Error Resume Next
		Me.Hide()
		frmIMSH041.txtReturn.Text = "H033"
		frmIMSH041.txtSyndromeID.Text = CStr(pintH033SyndromeID)
		frmIMSH041.txtDescription.Text = pszH033SyndromeDescription
		frmIMSH041.txtCategoryCode.Text = pszH033CategoryCode
		frmIMSH041.txtCategory.Text = pszH033CategoryDesc
		' The logged-in user's ID and name come from shared variables, not from this form.
		frmIMSH041.txtUserID.Text = CStr(pintLoggedUserID)
		frmIMSH041.txtUserName.Text = pszLoggedUser
        frmIMSH041.Show()
	End Sub
	
	Private Sub cmdUpdateSyndrome_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdateSyndrome.Click
		Me.Hide()
		frmIMSH042.txtSyndromeID.Text = CStr(pintH033SyndromeID)
		frmIMSH042.txtDescription.Text = pszH033SyndromeDescription
		frmIMSH042.Show()
	End Sub

    Private Sub frmIMSH033_Closing(ByVal eventSender As System.Object, ByVal eventArgs As CancelEventArgs) Handles Me.Closing
        ' The Boolean Cancel flag is held as an Integer (False is 0, True is -1) and written back
        ' unchanged after EndTheApp runs.
        Dim Cancel As Integer = eventArgs.Cancel
        Call EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
		' A click on the menu text box does the same thing as a click on the menu picture.
		picMenu_Click(picMenu, New System.EventArgs())
	End Sub
	
	Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
		Me.Hide()
		frmIMSH000.Show()
	End Sub

    Private Sub frmIMSH033_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        On Error Resume Next
        ' Only a right click opens frmIMSH025, with this form's name and caption in txtFrom.
        If e.Button = MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()

            If Err.Number <> 0 Then
                pszErrorText = "H033-96 " & Err.Number & " " & Err.Description
                Call WriteDiagnostics()
            End If
        End If

    End Sub
End Class
