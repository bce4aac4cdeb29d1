' Lets the user list, add and delete mutation entries in tblUserMutations for the gene id held in
' txtGeneID, each tagged with a GT type code from tblCommonCodes. Each activation fills lstTypes
' and arrMutationTypes from the code table, then GetUserMutations fills lstMutations and
' arrUserMutationIDs in matching order. Choosing a type enables Add, and choosing a listed
' mutation enables Delete. Add and Delete each reload the list afterwards. Errors are absorbed by
' On Error Resume Next and checked through Err.Number after key steps, logging a coded message and
' showing it in txtMessage.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmIMSH056
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared row counter for both list loads; each load resets it before filling its array, so
    ''' array index and list position start together at zero.
    ''' </summary>
    Dim pintH056Index As Integer

    ''' <summary>
    ''' Key of the mutation picked in lstMutations, used by the delete statement; reset to 0 on
    ''' every activation.
    ''' </summary>
    Dim pintH056UserMutationID As Integer
    ''' <summary>
    ''' GT code value of the type picked in lstTypes, bound into both the duplicate check and the
    ''' insert.
    ''' </summary>
    Dim pszH056MutationType As String

    Dim arrUserMutationIDs() As Integer
    Dim arrMutationTypes() As String

    ''' <summary>
    ''' Places the form at the screen origin and copies size and icon from frmIMSH000; with Resume
    ''' Next, a failing line does not stop the ones after it.
    ''' </summary>
    Private Sub frmIMSH056_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon

    End Sub

    ''' <summary>
    ''' Runs every time the form becomes active, so both lists are rebuilt from the database on each
    ''' return to this form.
    ''' </summary>
    Private Sub frmIMSH056_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        ' Each activation is logged with a timestamp through pszErrorText and WriteDiagnostics.
        pszErrorText = "H056-01 activated at " & VB.Now
        WriteDiagnostics()

        txtMessage.Text = ""

        pintH056UserMutationID = 0

        ' Editable fields and buttons take the shared enabled RGB triple; read-only display fields
        ' below take the disabled triple and labels take the label triple.
        txtAdd.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtDelete.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMutationDesc.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        'disabled fields
        txtCategory.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtGene.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtSyndrome.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtType.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtUserName.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        'labels
        lblCategory.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblGene.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblMutationDescription.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblMutations.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblMutationType.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblSyndrome.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblUser.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)

        lstMutations.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstTypes.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        ' arrMutationTypes is not cleared, but the fill loop re-dimensions it from index 0, so
        ' leftovers are overwritten or trimmed; with zero rows the old entries stay, unreachable
        ' through the empty list.
        lstTypes.Items.Clear()

        OpenLocalDatabaseConnection()
        ' With no connection the form stops here, leaving lstTypes empty and lstMutations holding
        ' whatever it showed before.
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        ' Only GT codes in the default language are read, except the AA value; the description
        ' fills the list while the value goes to the parallel array.
        pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_common_type = 'GT' "
        pszSQL = pszSQL & "AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        pszSQL = pszSQL & "ORDER BY ch_common_desc"
        Dim oCmd As New OleDb.OleDbCommand(pszSQL, cn)
        oCmd.Parameters.AddWithValue("?", pszDefaultLanguage)
        Dim oReader As OleDb.OleDbDataReader = oCmd.ExecuteReader
        ' If ExecuteReader failed, oReader was never assigned; this check leaves before it is
        ' used, logging the error and then the SQL text.
        If Err.Number <> 0 Then
            pszErrorText = "H056-03 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H056-03 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        If oReader.HasRows Then
            pintH056Index = 0
            Do While oReader.Read
                lstTypes.Items.Add(Trim(oReader.Item(0).ToString)) 'common code desc)
                ' ReDim Preserve grows the array by one per row, so after three rows it holds
                ' indices 0 to 2, matching the three list items.
                ReDim Preserve arrMutationTypes(pintH056Index)
                arrMutationTypes(pintH056Index) = Trim(oReader.Item(1).ToString) 'common code value
                pintH056Index = pintH056Index + 1
                If Err.Number <> 0 Then
                    pszErrorText = "H056-06 " & CStr(Err.Number) & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H056-06 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            ' No rows is reported to the user but not treated as fatal; the mutation list is still
            ' loaded below.
            pszErrorText = "H056-09 No GT common codes found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H056-09 " & pszSQL
            WriteDiagnostics()
            Err.Clear()
        End If

        ' Reader and connection are closed first because GetUserMutations opens the connection
        ' again for its own query.
        oReader.Close()
        cn.Close()

        GetUserMutations()
        ' Whatever Err holds after the reload is only logged, not shown in txtMessage.
        If Err.Number <> 0 Then
            pszErrorText = "H056-12 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds lstMutations and arrUserMutationIDs for the current gene and disables Add and
    ''' Delete; these come back only when a list raises SelectedIndexChanged, so after a reload the
    ''' user must pick again.
    ''' </summary>
    Private Sub GetUserMutations()
        On Error Resume Next

        txtMessage.Text = ""

        'disable add
        txtAdd.Enabled = False
        picAdd.Enabled = False

        'disable delete
        picDelete.Enabled = False
        txtDelete.Enabled = False

        lstMutations.Items.Clear()

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        pszSQL = "SELECT ch_common_desc,ch_mutation_desc,ky_user_mutation_id "
        pszSQL = pszSQL & "FROM tblUserMutations,tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_common_type = 'GT' AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_value = cc_mutation_type "
        pszSQL = pszSQL & "AND ky_user_gene_id = ? "
        pszSQL = pszSQL & "ORDER BY ch_common_desc,ch_mutation_desc"
        Dim oCmd As New OleDb.OleDbCommand(pszSQL, cn)
        oCmd.Parameters.AddWithValue("?", pszDefaultLanguage)
        ' Parameters are matched by position, so this order must follow the ? marks: language
        ' first, then gene id.
        oCmd.Parameters.AddWithValue("?", txtGeneID.Text)
        Dim oReader As OleDb.OleDbDataReader = oCmd.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H056-15 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H056-15 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        ' Reset here, before the row check, so the ids start at index 0 in step with lstMutations.
        pintH056Index = 0

        If oReader.HasRows Then
            Do While oReader.Read
                Dim pszMutationText As String
                ' Each entry reads type description, a dash, then mutation description, for
                ' example "Deletion" and "exon 3" give "Deletion-exon 3".
                pszMutationText = Trim(oReader.Item(0).ToString) & "-" & Trim(oReader.Item(1).ToString)
                lstMutations.Items.Add(pszMutationText) 'text with common code desc and mutation desc)
                ReDim Preserve arrUserMutationIDs(pintH056Index)
                ' The key arrives as text and is stored into an Integer array through the implicit
                ' conversion Option Strict Off allows.
                arrUserMutationIDs(pintH056Index) = oReader.Item(2).ToString 'item identifier
                pintH056Index = pintH056Index + 1
                If Err.Number <> 0 Then
                    pszErrorText = "H056-18 " & CStr(Err.Number) & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H056-18 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            ' With no rows the list is empty, so no selection can reach the stale ids left in
            ' arrUserMutationIDs.
            pszErrorText = "H056-21 No mutation found for this user gene "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
        End If

        oReader.Close()
        cn.Close()

        ' Catches an error raised by the closes or left over from an earlier step that did not
        ' exit.
        If Err.Number <> 0 Then
            pszErrorText = "H056-24 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    Private Sub lstMutations_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstMutations.SelectedIndexChanged
        On Error Resume Next
        If lstMutations.SelectedIndices.Count = 0 Then Exit Sub
        ' arrUserMutationIDs lines up with lstMutations by position, as both are filled in the
        ' same loop. When no item is selected the handler has already left, so Delete is not
        ' enabled.
        pintH056UserMutationID = arrUserMutationIDs(lstMutations.SelectedIndices(0))
        'enable delete
        picDelete.Enabled = True
        txtDelete.Enabled = True
        If Err.Number <> 0 Then
            pszErrorText = "H056-27 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Stores the chosen type's code value, taken from arrMutationTypes at the same position, and
    ''' makes Add available.
    ''' </summary>
    Private Sub lstTypes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTypes.SelectedIndexChanged
        On Error Resume Next
        If lstTypes.SelectedIndices.Count = 0 Then Exit Sub
        pszH056MutationType = arrMutationTypes(lstTypes.SelectedIndices(0))
        'enable add
        picAdd.Enabled = True
        txtAdd.Enabled = True
        If Err.Number <> 0 Then
            pszErrorText = "H056-30 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Validates and cleans the description, refuses a duplicate type and description for this
    ''' gene, inserts the row, then reloads the list.
    ''' </summary>
    Private Sub picAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picAdd.Click
        On Error Resume Next
        txtMessage.Text = ""
        ' Blank or whitespace-only text is rejected before any database work.
        If Len(Trim(txtMutationDesc.Text)) = 0 Then
            pszErrorText = "H056-33 Mutation description cannot be blank"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        ' CleanTheString works on pszCleanString in place; writing the result back to the textbox
        ' makes the duplicate check, the insert and the display all use the cleaned text.
        pszCleanString = Trim(txtMutationDesc.Text)
        CleanTheString()
        txtMutationDesc.Text = pszCleanString

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        'check for duplicates
        pszSQL = "SELECT ky_user_mutation_id from tblUserMutations "
        pszSQL = pszSQL & "WHERE cc_mutation_type = ? "
        pszSQL = pszSQL & "AND ch_mutation_desc = ? "
        pszSQL = pszSQL & "AND ky_user_gene_id = ?"
        Dim oCmd As New OleDb.OleDbCommand(pszSQL, cn)
        oCmd.Parameters.AddWithValue("?", pszH056MutationType)
        oCmd.Parameters.AddWithValue("?", Trim(txtMutationDesc.Text))
        oCmd.Parameters.AddWithValue("?", txtGeneID.Text)
        Dim oReader As OleDb.OleDbDataReader = oCmd.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H056-72 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H056-72 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        ' Any returned row means this gene already has the same type and description, so nothing
        ' is inserted; reader and connection are closed before leaving.
        If oReader.HasRows Then
            pszErrorText = "H056-75 This user already has this mutation type and description"
            txtMessage.Text = pszErrorText
            oReader.Close()
            cn.Close()
            Exit Sub
        End If

        ' The reader must be closed before another command runs on the same OleDb connection.
        oReader.Close()
        pszSQL = "INSERT INTO tblUserMutations (ky_user_gene_id,cc_mutation_type,ch_mutation_desc,dt_start) "
        pszSQL = pszSQL & "VALUES (?,?,?,#"
        ' Now is joined into the SQL in month/day/year form between # delimiters, as the
        ' database reads such a literal.
        pszSQL = pszSQL & DateLiteral(Now) & "#)"
        ' A new command replaces the lookup; its three parameters fill the ? marks in column
        ' order: gene id, type code, description.
        oCmd = New OleDb.OleDbCommand(pszSQL, cn)
        oCmd.Parameters.AddWithValue("?", txtGeneID.Text)
        oCmd.Parameters.AddWithValue("?", pszH056MutationType)
        oCmd.Parameters.AddWithValue("?", txtMutationDesc.Text)
        oCmd.ExecuteNonQuery()
        If Err.Number <> 0 Then
            pszErrorText = "H056-78 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H056-78 " & pszSQL
            WriteDiagnostics()
        Else
            txtMessage.Text = "H056-81 Add successful"
        End If
        cn.Close()

        'restore the user mutations
        Dim pszH056Message As String = txtMessage.Text
        GetUserMutations()
        If txtMessage.Text = "" Then txtMessage.Text = pszH056Message
        If Err.Number <> 0 Then
            pszErrorText = "H056-84 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    ''' <summary>
    ''' Deletes the row whose key was stored by the last lstMutations selection, then reloads the
    ''' list.
    ''' </summary>
    Private Sub picDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picDelete.Click
        On Error Resume Next

        txtMessage.Text = ""

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        ' The integer key is joined into the SQL text, so this command binds no parameters.
        pszSQL = "DELETE FROM tblUserMutations WHERE ky_user_mutation_id = " & pintH056UserMutationID
        Dim oCmd As New OleDb.OleDbCommand(pszSQL, cn)
        oCmd.ExecuteNonQuery()
        If Err.Number <> 0 Then
            pszErrorText = "H056-87 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H056-87 " & pszSQL
            WriteDiagnostics()
        Else
            'disable delete
            picDelete.Enabled = False
            txtDelete.Enabled = False

            txtMessage.Text = "H056-90 Delete successful"
        End If
        cn.Close()

        ' Same message handling as Add; deleting the last mutation lets the reload's "H056-21 No
        ' mutation found" message replace "Delete successful".
        Dim pszH056Message As String = txtMessage.Text
        GetUserMutations()
        If txtMessage.Text = "" Then txtMessage.Text = pszH056Message
        If Err.Number <> 0 Then
            pszErrorText = "H056-93 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    ''' <summary>
    ''' Hides rather than closes, so the Closing handler and EndTheApp do not run; returning raises
    ''' Activated and reloads both lists.
    ''' </summary>
    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        Me.Hide()
        frmIMSH000.Show()
    End Sub

    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
        Me.Hide()
        frmIMSH041.Show()
    End Sub

    ''' <summary>
    ''' Clicks on the button captions are forwarded to the matching picture handlers, so both
    ''' targets behave the same.
    ''' </summary>
    Private Sub txtAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAdd.Click
        picAdd_Click(picAdd, New System.EventArgs())
    End Sub

    Private Sub txtDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDelete.Click
        picDelete_Click(picDelete, New System.EventArgs())
    End Sub

    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub

    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
        picPrior_Click(picPrior, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Closing this form calls EndTheApp; Cancel is read before that call and written back after,
    ''' so it leaves with the value it had on entry.
    ''' </summary>
    Private Sub frmIMSH056_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim Cancel As Short = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' A right click on the form surface puts this form's name and caption into frmIMSH025.txtFrom
    ''' and shows frmIMSH025.
    ''' </summary>
    Private Sub frmIMSH056_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
        On Error Resume Next
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H056-96 " & CStr(Err.Number) & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub

End Class
