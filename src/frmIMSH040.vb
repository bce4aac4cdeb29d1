' Shows how many users hold each gene, grouped by syndrome category and syndrome, with totals of
' categories, syndromes, genes and users. Each time the form is activated it takes its colors from
' shared values and reruns FillTheTallies. That routine opens the shared local connection, runs
' one grouped query, fills lstTallies and the four total boxes, then closes the connection. Errors
' are trapped with On Error Resume Next and logged by setting pszErrorText before each
' WriteDiagnostics call. Navigation hides this form and shows frmIMSH000 or frmIMSH033, and
' closing the form calls EndTheApp.
Imports System.Windows.Forms.ListView
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Data.OleDb

Public Class frmIMSH040
	Private pintH040Index As Integer 'user selected row

	''' <summary>
	''' Places the form at the top-left corner and copies its size and icon from frmIMSH000.
	''' </summary>
	Private Sub frmIMSH040_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load

		On Error Resume Next

        WindowState = FormWindowState.Normal
        Top = 0
        Left = 0
        Width = frmIMSH000.Width
        Height = frmIMSH000.Height
        Icon = frmIMSH000.Icon

    End Sub

	''' <summary>
	''' Activated fires on every return to this form, not only the first showing, so the tallies are
	''' queried again each time.
	''' </summary>
	Private Sub frmIMSH040_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

		On Error Resume Next

		WindowState = FormWindowState.Normal

		txtMessage.Text = ""

        pszErrorText = "H040-01 activated at  " & Now()
        WriteDiagnostics()

		BackColor = frmIMSH000.BackColor

        ' Labels get the label color, the list and navigation boxes the enabled color, and the
        ' total and message boxes the disabled color.
        lblCategories.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblGenes.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblSyndromes.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblUsers.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)

		lstTallies.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtPrior.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

		txtCategories.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
		txtGenes.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
		txtSyndromes.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
		txtUsers.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
		txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

		FillTheTallies()

		If Err.Number <> 0 Then
            pszErrorText = "H040-03 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
		End If

	End Sub

	''' <summary>
	''' Builds the tally list and totals from a single query in one forward pass over the reader,
	''' counting new categories, syndromes and genes as their text changes.
	''' </summary>
	Private Sub FillTheTallies()

		Dim tintCategories As Integer
		Dim tintSyndromes As Integer
		Dim tintGenes As Integer
		Dim tintUsers As Integer

		Dim tszPriorCategory As String
		Dim tszPriorSyndromeDesc As String
		Dim tszPriorGeneDesc As String

        Dim tcmdDB As OleDbCommand
        Dim trdData As OleDbDataReader
        Dim parrList(4) As String

		On Error Resume Next 'return control

		tintCategories = 0 'force agreement
		tintSyndromes = 0 'force agreement
		tintGenes = 0 'force agreement
		tintUsers = 0

		tszPriorCategory = "" 'force disagreement
		tszPriorSyndromeDesc = "" 'force disagreement
		tszPriorGeneDesc = "" 'force disagreement

		' ListView.Clear removes columns as well as items, so the four columns must be added again
		' on every fill.
		lstTallies.Clear()  'start fresh

		lstTallies.Columns.Add("Category", 300, HorizontalAlignment.Left)
		lstTallies.Columns.Add("Syndromes", 240, HorizontalAlignment.Left)
		lstTallies.Columns.Add("Genes", 80, HorizontalAlignment.Left)
		lstTallies.Columns.Add("Users", 80, HorizontalAlignment.Left)

        ' If no connection is available, the list keeps only its headers and the total boxes keep
        ' whatever values they last showed.
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

		' Returns one row per category, syndrome and gene, with the number of user-gene rows in
		' that group. Categories come from common codes of type SC in the default language.
		pszSQL = "SELECT ch_common_desc,ch_syndrome_desc,ch_gene_desc,"
        pszSQL = pszSQL & "COUNT(ky_user_id) AS intCount "
        pszSQL = pszSQL & "FROM tblCommonCodes,tblSyndromes,tblSyndromeGenes,tblUserGenes "
        pszSQL = pszSQL & "WHERE cc_common_type = 'SC' AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_value = cc_category "
        pszSQL = pszSQL & "AND tblSyndromes.ky_syndrome_id = tblSyndromeGenes.ky_syndrome_id "
        pszSQL = pszSQL & "AND tblUserGenes.ky_syndrome_gene_id = tblSyndromeGenes.ky_syndrome_gene_id "
		pszSQL = pszSQL & "GROUP BY ch_common_desc,ch_syndrome_desc,ch_gene_desc "
		pszSQL = pszSQL & "ORDER BY ch_common_desc,ch_syndrome_desc,ch_gene_desc "

        tcmdDB = New OleDbCommand(pszSQL, cn)
        ' OleDb matches the ? placeholder by position, so the parameter name has no effect.
        ' Appending "" turns a Nothing language into an empty string.
        tcmdDB.Parameters.AddWithValue("@language", pszDefaultLanguage & "")

        trdData = tcmdDB.ExecuteReader()

        ' If the query fails, the error and the SQL text are logged, the error is shown, and the
        ' connection is closed before leaving.
        If Err.Number <> 0 Then
            pszErrorText = "H040-06 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H040-06 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        If trdData.HasRows = True Then

            Do While trdData.Read()
                parrList(0) = Trim(trdData.Item(0).ToString)
                parrList(1) = Trim(trdData.Item(1).ToString)
                parrList(2) = Trim(trdData.Item(2).ToString)
                parrList(3) = Trim(trdData.Item(3).ToString)

                Dim itmX As New ListViewItem(parrList)
                lstTallies.Items.Add(itmX)

                ' Users is a sum of the per-gene counts, so a user with two genes adds 2 to the
                ' total.
                tintUsers = tintUsers + CInt(trdData.Item(3).ToString)

                ' Change detection depends on the ORDER BY. Within one category the rows of one
                ' syndrome or gene are adjacent, so any text that differs from the stored prior
                ' starts a new one.
                If Trim(trdData.Item(0).ToString) <> tszPriorCategory Then
                    ' Example rows (A,S1,G1), (A,S1,G2), (A,S2,G1), (B,S3,G1) give 2 categories, 3
                    ' syndromes and 4 genes. A new category also starts a new syndrome and gene,
                    ' and a new syndrome also starts a new gene. The same gene under two syndromes
                    ' is counted twice.
                    tintCategories = tintCategories + 1
                    tszPriorCategory = Trim(trdData.Item(0).ToString)
                    tintSyndromes = tintSyndromes + 1
                    tintGenes = tintGenes + 1
                    tszPriorSyndromeDesc = Trim(trdData.Item(1).ToString)
                    tszPriorGeneDesc = Trim(trdData.Item(2).ToString)
                ElseIf Trim(trdData.Item(1).ToString) <> tszPriorSyndromeDesc Then
                    tintSyndromes = tintSyndromes + 1
                    tintGenes = tintGenes + 1
                    tszPriorSyndromeDesc = Trim(trdData.Item(1).ToString)
                    tszPriorGeneDesc = Trim(trdData.Item(2).ToString)
                ElseIf Trim(trdData.Item(2).ToString) <> tszPriorGeneDesc Then
                    tintGenes = tintGenes + 1
                    tszPriorGeneDesc = Trim(trdData.Item(2).ToString)
                End If

                ' An error while reading a row stops the loop, but the rows already listed and the
                ' totals gathered so far are still shown.
                If Err.Number <> 0 Then
                    pszErrorText = "H040-09 " & CStr(Err.Number) & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H040-09 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If

            Loop

        Else
            ' With no rows, all four totals are shown as 0.
            pszErrorText = "H040-12 No users with genes found"
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H040-12 " & pszSQL
            WriteDiagnostics()

        End If

        ' The reader is closed before the connection it reads from.
        trdData.Close()
        cn.Close()

        txtCategories.Text = CStr(tintCategories)
        txtSyndromes.Text = CStr(tintSyndromes)
        txtGenes.Text = CStr(tintGenes)
        txtUsers.Text = CStr(tintUsers)

		If Err.Number <> 0 Then
            pszErrorText = "H040-15 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
		End If

	End Sub

	''' <summary>
	''' Cancel is saved before EndTheApp and written back afterwards, so the event leaves with the
	''' cancel flag it came in with.
	''' </summary>
	Private Sub frmIMSH040_Closing(ByVal eventSender As Object, ByVal eventArgs As CancelEventArgs) Handles MyBase.Closing

        Dim Cancel As Short = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel

	End Sub

	''' <summary>
	''' Clicking the text box does the same as clicking its picture.
	''' </summary>
	Private Sub txtMenu_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New System.EventArgs())
	End Sub

	Private Sub txtPrior_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtPrior.Click
        picPrior_Click(picPrior, New System.EventArgs())
	End Sub

	''' <summary>
	''' The form is hidden, not closed, so Closing and EndTheApp do not run and this instance is
	''' reused when it is shown again.
	''' </summary>
	Private Sub picMenu_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles picMenu.Click

        Hide()
		frmIMSH000.Show()

	End Sub

	Private Sub picPrior_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles picPrior.Click

        Hide()
		frmIMSH033.Show()

	End Sub

	''' <summary>
	''' A right click opens frmIMSH025 with txtFrom set to this form's name and caption.
	''' </summary>
	Private Sub frmIMSH040_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick

		On Error Resume Next

		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
			frmIMSH025.Show()
			If Err.Number <> 0 Then
                pszErrorText = "H040-96 " & CStr(Err.Number) & " " & Err.Description
                WriteDiagnostics()
			End If
		End If
	End Sub
End Class
