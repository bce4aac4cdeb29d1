' Adds syndrome records. Each time the form is activated it clears the inputs and loads category
' descriptions into lstCategories, keeping each category's code at the same index in arrCodes.
' Picking a category stores its code and enables the add controls. The add handler validates the
' inputs, rejects a description already in tblSyndromes, inserts the row and reads back its id.
' That id and the description are held in form fields and passed to frmIMSH035 by the genes
' handler, whose controls are enabled only at the end of the add handler. Every handler that
' touches the database runs under On Error Resume Next and checks Err.Number afterwards, logging
' coded messages through the shared pszErrorText and WriteDiagnostics.
Imports System.ComponentModel
Imports System.Data.OleDb

Public Class frmIMSH034

    ''' <summary>
    ''' Row counter for the load loop, which is also the next free slot in arrCodes.
    ''' </summary>
    Dim pintH034Index As Integer
    ''' <summary>
    ''' Id read back after an insert and handed to frmIMSH035.
    ''' </summary>
    Dim pintH034SyndromeID As Long
    Dim pszH034SyndromeDesc As String
    ''' <summary>
    ''' Code of the selected category, written to cc_category by the insert.
    ''' </summary>
    Dim pszH034CategoryCode As String
    ''' <summary>
    ''' Parallel to lstCategories.Items, so entry i holds the code for list item i.
    ''' </summary>
    Dim arrCodes() As String

    ''' <summary>
    ''' Sizes the form to match frmIMSH000 and places it at the top-left; with Resume Next, a
    ''' failing step is only seen through the Err check at the end.
    ''' </summary>
    Private Sub frmIMSH034_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        On Error Resume Next
        Me.WindowState = FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon


        If Err.Number <> 0 Then
            pszErrorText = "H034-00 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub


    ''' <summary>
    ''' Runs on every activation, including a return from another form, so any earlier selection and
    ''' inputs are discarded and the list is reloaded.
    ''' </summary>
    Private Sub frmIMSH034_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader

        On Error Resume Next
        Me.WindowState = FormWindowState.Normal
        pszErrorText = "H034-01 activated at " & Now()
        WriteDiagnostics()

        txtMessage.Text = ""

        Me.BackColor = frmIMSH000.BackColor
        lblAbbreviation.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblCategory.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblDescription.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblIncidence.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblPerMillion.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        txtAbbreviation.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtAdd.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtDescription.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtGenes.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtIncidence.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstCategories.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        lstCategories.Items.Clear()
        txtAbbreviation.Text = ""
        txtDescription.Text = ""
        txtIncidence.Text = "0"

        ' The add controls wait for a category selection, and the genes controls wait for the add
        ' handler to finish.
        txtAdd.Enabled = False
        picAdd.Enabled = False
        txtGenes.Enabled = False
        picGenes.Enabled = False

        ' With no connection the list stays empty, so add can never be enabled.
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        ' Rows are sorted by description, and the loop below fills the list and arrCodes in that
        ' same order.
        pszSQL = "SELECT ch_common_desc,cc_common_value "
        pszSQL = pszSQL & "FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_type = 'SC' "
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        pszSQL = pszSQL & "ORDER BY ch_common_desc"
        cmd = New OleDbCommand(pszSQL, cn)
        ' OleDb binds ? placeholders by position, so the parameter name has no effect; appending
        ' "" turns Nothing into an empty string.
        cmd.Parameters.AddWithValue("@language", pszDefaultLanguage & "")
        dr = cmd.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H034-03 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H034-03 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        pintH034Index = 0

        ' Each row adds one list item and one array entry at the same index: after three rows the
        ' list holds items 0 to 2 and arrCodes(0) to arrCodes(2).
        Do Until dr.Read() = False

            lstCategories.Items.Add(dr.Item(0).ToString)

            ' Preserve keeps the codes already stored while the array grows by one slot per row.
            ReDim Preserve arrCodes(pintH034Index)
            arrCodes(pintH034Index) = dr.Item(1).ToString

            ' An error stops loading, and the rows added so far stay in the list.
            If Err.Number <> 0 Then
                pszErrorText = "H034-09 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H034-09 " & pszSQL
                WriteDiagnostics()
                Exit Do
            End If

            pintH034Index = pintH034Index + 1
        Loop

        dr.Close()
        cn.Close()

        If Err.Number <> 0 Then
            pszErrorText = "H034-12 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    Private Sub lstCategories_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCategories.SelectedIndexChanged

        On Error Resume Next
        If lstCategories.SelectedIndex < 0 Then Exit Sub
        ' SelectedIndex is the position in both the list and arrCodes. With nothing selected it is
        ' -1, and the handler has already left above.
        pszH034CategoryCode = arrCodes(lstCategories.SelectedIndex)

        txtAdd.Enabled = True
        picAdd.Enabled = True

        If Err.Number <> 0 Then
            pszErrorText = "H034-15 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    ''' <summary>
    ''' Clicking the text control runs the same handler as its picture control; the other text
    ''' clicks below work the same way.
    ''' </summary>
    Private Sub txtAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAdd.Click

        picAdd_Click(picAdd, New System.EventArgs())

    End Sub

    Private Sub txtGenes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtGenes.Click

        picGenes_Click(picGenes, New System.EventArgs())

    End Sub

    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click

        picMenu_Click(picMenu, New System.EventArgs())

    End Sub

    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click

        picPrior_Click(picPrior, New System.EventArgs())

    End Sub

    ''' <summary>
    ''' Checks run in order (blank description, blank cleaned abbreviation, non-numeric incidence,
    ''' range) and the first failure exits with a message. Only then are the duplicate check, the
    ''' insert and the id read-back done.
    ''' </summary>
    Private Sub picAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picAdd.Click

        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        Dim iIncidence As Integer

        On Error Resume Next

        txtMessage.Text = ""

        If Len(Trim(txtDescription.Text)) = 0 Then
            pszErrorText = "H034-18 Description cannot be blank"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        ' The abbreviation is passed through the shared pszCleanString and CleanTheString before
        ' the blank test, so text that cleans down to nothing is rejected.
        pszCleanString = Trim(txtAbbreviation.Text)
        CleanTheString()
        txtAbbreviation.Text = pszCleanString

        If Len(Trim(txtAbbreviation.Text)) = 0 Then
            pszErrorText = "H034-21 Abbreviation cannot be blank"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        ' The empty Then branch means only a non-numeric value acts here.
        If IsNumeric(txtIncidence.Text) Then
        Else
            pszErrorText = "H034-30 Incidence must be numeric and between 0 and 999,999"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        ' CDbl gives a Double, and assigning it to an Integer rounds half to even: "12.5" becomes
        ' 12 and "13.5" becomes 14.
        iIncidence = CDbl(txtIncidence.Text)
        ' "-0.4" rounds to 0 on assignment and passes this check, while "-1" is rejected.
        If iIncidence < 0 Then
            pszErrorText = "H034-33 Incidence must be numeric and between 0 and 999,999"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        If iIncidence > 999999 Then
            pszErrorText = "H034-36 Incidence must be numeric and between 0 and 999,999"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        ' Cleaning the description comes before the lookup, so the duplicate check and the insert
        ' both use the cleaned text.
        pszCleanString = Trim(txtDescription.Text)
        CleanTheString()
        txtDescription.Text = pszCleanString

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        pszSQL = "SELECT ky_syndrome_id FROM tblSyndromes WHERE ch_syndrome_desc = ? "
        cmd = New OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("@description", Trim(txtDescription.Text))
        dr = cmd.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H034-39 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H034-39 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        ' Any exact match on the description stops the add. The connection is closed here because
        ' the handler exits.
        If (dr.HasRows = True) Then
            dr.Close()
            cn.Close()
            pszErrorText = "H034-42 Description already exists"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        ' The reader is closed before cn runs the insert command.
        dr.Close()
        pszSQL = "INSERT INTO tblSyndromes(cc_category,ch_syndrome_desc,num_incidence,ch_abbreviation) VALUES (?,?,?,?)"

        ' The genes controls stay off while the add is in progress.
        txtGenes.Enabled = False
        picGenes.Enabled = False
        pszH034SyndromeDesc = Trim(txtDescription.Text)

        ' The parameters are added in the column order cc_category, ch_syndrome_desc,
        ' num_incidence, ch_abbreviation.
        cmd = New OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("@category", pszH034CategoryCode & "")
        cmd.Parameters.AddWithValue("@description", Trim(txtDescription.Text))
        cmd.Parameters.AddWithValue("@incidence", iIncidence)
        cmd.Parameters.AddWithValue("@abbreviation", Trim(txtAbbreviation.Text))
        cmd.ExecuteNonQuery()
        ' After an insert error the message is shown, but control still continues to the read-back
        ' below.
        If Err.Number <> 0 Then
            pszErrorText = "H034-45 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H034-45 " & pszSQL
            WriteDiagnostics()
        Else
            txtMessage.Text = "H034-48 add successful"
        End If

        ' The new row is found by its description, which the check above left unmatched before the
        ' insert.
        pszSQL = "SELECT ky_syndrome_id FROM tblSyndromes WHERE ch_syndrome_desc = ? "
        cmd = New OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("@description", Trim(txtDescription.Text))
        dr = cmd.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H034-51 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H034-51 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        If dr.HasRows Then
            dr.Read()
            ' The id text is converted to Long on assignment.
            pintH034SyndromeID = dr.Item(0).ToString
        Else
            pszErrorText = "H034-54 Syndrome not found"
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H034-54 " & pszSQL
            WriteDiagnostics()
        End If

        dr.Close()
        cn.Close()

        ' Both read-back outcomes reach this point.
        txtGenes.Enabled = True
        picGenes.Enabled = True

        If Err.Number <> 0 Then
            pszErrorText = "H034-57 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub


    ''' <summary>
    ''' The stored description and id (the Long becomes text) fill frmIMSH035 before it is shown.
    ''' </summary>
    Private Sub picGenes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picGenes.Click

        Me.Hide()
        frmIMSH035.txtDescription.Text = pszH034SyndromeDesc
        frmIMSH035.txtSyndromeID.Text = pintH034SyndromeID
        frmIMSH035.Show()

    End Sub


    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click

        ' Hide keeps this form instance, and its Activated handler reloads it when it is shown
        ' again.
        Me.Hide()
        frmIMSH000.Show()

    End Sub


    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click

        Me.Hide()
        frmIMSH033.Show()

    End Sub


    ''' <summary>
    ''' Cancel is read before EndTheApp and written back afterwards, so the event's cancel flag ends
    ''' as it was on entry.
    ''' </summary>
    Private Sub frmIMSH034_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Dim Cancel As Short = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel

    End Sub

    ''' <summary>
    ''' A right-click opens frmIMSH025 with this form's name and caption in its txtFrom box.
    ''' </summary>
    Private Sub frmIMSH034_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick

        On Error Resume Next
        If e.Button = MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H034-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If

    End Sub


End Class
