Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.ComponentModel
Imports System.Data.OleDb
''' <summary>
''' Lets a user link the genes of one syndrome to one user and remove those links, using two list
''' boxes backed by parallel key arrays. Each time the form is activated it fills lstGenes from
''' tblSyndromeGenes for the syndrome in txtSyndromeID. FillTheUserGenes then fills lstUserGenes
''' with the genes already joined to the user in tblUserGenes. Selecting a row copies the key at the
''' same array index into a form field, and the add, delete and change handlers act on that field.
''' Each database action opens the shared connection cn, runs its statement, closes cn and refills
''' the user list, with errors trapped by On Error Resume Next and reported by coded text.
''' </summary>
Public Class frmIMSH041
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Key of the row last chosen in lstUserGenes; picDelete_Click deletes that row and
    ''' picChanges_Click passes it on.
    ''' </summary>
    Dim pintH041UserGeneID As Long
    ''' <summary>
    ''' Key of the gene last chosen in lstGenes; picAdd_Click uses it both to look for an existing
    ''' link and as the inserted value.
    ''' </summary>
    Dim pintH041SyndromeGeneID As Long
    ''' <summary>
    ''' Write position shared by both fill loops; each loop resets it to 0 so an array slot lines up
    ''' with the list item at the same index.
    ''' </summary>
    Dim pintH041Index As Integer

    ''' <summary>
    ''' Trimmed text of the row selected most recently in either list, so picChanges_Click sends
    ''' whichever list was clicked last.
    ''' </summary>
    Dim pszH041Gene As String

    ''' <summary>
    ''' Element i holds the key of lstGenes item i; the array grows by one slot per row read, using
    ''' ReDim Preserve.
    ''' </summary>
    Dim arrSyndromeGeneIDs() As Long
    ''' <summary>
    ''' Element i holds the key of lstUserGenes item i and is filled the same way as
    ''' arrSyndromeGeneIDs.
    ''' </summary>
    Dim arrUserGeneIDs() As Long
    ''' <summary>
    ''' Sizes the form to match frmIMSH000 and places it at the top-left corner; Resume Next runs
    ''' past any failing line, so one H041-00 entry at the end records the last error.
    ''' </summary>
    Private Sub frmIMSH041_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load

        On Error Resume Next

        WindowState = Windows.Forms.FormWindowState.Normal

        Top = 0
        Left = 0
        Width = frmIMSH000.Width
        Height = frmIMSH000.Height
        Icon = frmIMSH000.Icon

        If Err.Number <> 0 Then
            pszErrorText = "H041-00 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
        End If

    End Sub
    ''' <summary>
    ''' Runs each time the form gains focus, so both lists are rebuilt and the action buttons stay
    ''' disabled until a new selection fills the key fields.
    ''' </summary>
    Private Sub frmIMSH041_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

        On Error Resume Next

        pszErrorText = "H041-01 activated at  " & Now()
        Call WriteDiagnostics()

        WindowState = Windows.Forms.FormWindowState.Normal

        With Me
            txtMessage.Text = ""

            .BackColor = My.Forms.frmIMSH000.BackColor

            txtAdd.Enabled = False
            txtDelete.Enabled = False
            picAdd.Enabled = False
            picDelete.Enabled = False

            ' Colours come from shared RGB values, with separate sets for labels, enabled controls
            ' and disabled controls.
            lblGenes.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
            lblSyndrome.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
            lblUser.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
            lblUserHas.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
            lstGenes.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
            lstUserGenes.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
            txtDescription.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
            txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
            txtUserName.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
            txtAdd.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
            txtChanges.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
            txtDelete.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
            txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
            txtPrior.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        End With

        ' Clearing first keeps repeated activations from appending duplicate rows.
        lstGenes.Items.Clear()
        lstUserGenes.Items.Clear()

        txtAdd.Enabled = False
        picAdd.Enabled = False

        txtChanges.Enabled = False
        picChanges.Enabled = False

        txtDelete.Enabled = False
        picDelete.Enabled = False

        ' The query needs cn opened by this call; when the status reads "none" the form is left
        ' with empty lists.
        Call OpenLocalDatabaseConnection()

        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        pszSQL = "SELECT ch_gene_desc,ky_syndrome_gene_id FROM tblSyndromeGenes "
        pszSQL += "WHERE ky_syndrome_id = ? "
        pszSQL += "ORDER BY ch_gene_desc"

        Dim cmdSyndromeGene As New OleDbCommand(pszSQL, cn)
        ' OleDb binds ? markers by position, so the parameter name is not used; a CInt failure on
        ' a blank or non-numeric ID leaves Err set, and the check below catches it.
        cmdSyndromeGene.Parameters.AddWithValue("@SyndromeID", CInt(txtSyndromeID.Text))

        Dim objReader As OleDbDataReader = cmdSyndromeGene.ExecuteReader()

        ' Logs the error and then the SQL text as two diagnostic entries, shows only the error on
        ' screen, and closes cn before leaving.
        If Err.Number <> 0 Then
            pszErrorText = "H041-03 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H041-03 " & pszSQL
            Call WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        ' Example: three rows read fill items 0 to 2 and arrSyndromeGeneIDs(0) to (2), leaving
        ' pintH041Index at 3.
        pintH041Index = 0

        While objReader.Read()

            lstGenes.Items.Add(objReader.Item(0).ToString())

            ReDim Preserve arrSyndromeGeneIDs(pintH041Index)
            ' The key is read as a string and converted back to Long on assignment, which Option
            ' Strict Off allows.
            arrSyndromeGeneIDs(pintH041Index) = objReader.Item(1).ToString()

            pintH041Index = pintH041Index + 1

            ' Reading stops at the first row that raises an error; rows already added stay in the
            ' list.
            If Err.Number <> 0 Then
                pszErrorText = "H041-06 " & Err.Number & " " & Err.Description
                Call WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H041-06 " & pszSQL
                Call WriteDiagnostics()
                Exit While
            End If
        End While

        ' The reader is closed before cn, and cn before FillTheUserGenes, which opens the
        ' connection again.
        objReader.Close()
        cn.Close()

        Call FillTheUserGenes()

        If Err.Number <> 0 Then
            pszErrorText = "H041-09 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
        End If

    End Sub

    ''' <summary>
    ''' SelectedIndex is -1 when the selection is cleared, for example by Items.Clear, so the guard
    ''' keeps a negative index out of the array lookup.
    ''' </summary>
    Private Sub lstGenes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstGenes.SelectedIndexChanged

        On Error Resume Next
        If lstGenes.SelectedIndex < 0 Then Exit Sub

        txtMessage.Text = ""
        txtAdd.Enabled = True
        picAdd.Enabled = True

        pszH041Gene = Trim(lstGenes.Text)
        pintH041SyndromeGeneID = arrSyndromeGeneIDs(lstGenes.SelectedIndex)

        If Err.Number <> 0 Then
            pszErrorText = "H041-12 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds lstUserGenes after load, add and delete so the list follows tblUserGenes; it clears
    ''' txtMessage, so callers that want to keep their own message save it first.
    ''' </summary>
    Private Sub FillTheUserGenes()

        On Error Resume Next

        lstUserGenes.Items.Clear()

        txtMessage.Text = ""

        Call OpenLocalDatabaseConnection()

        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        ' The join on ky_syndrome_gene_id limits the user's links to genes of this syndrome and
        ' supplies their descriptions.
        pszSQL = "SELECT ch_gene_desc,ky_user_gene_id "
        pszSQL += "FROM tblSyndromeGenes,tblUserGenes "
        pszSQL += "WHERE tblSyndromeGenes.ky_syndrome_id = ? "
        pszSQL += "AND ky_user_id = ? "
        pszSQL += "AND tblSyndromeGenes.ky_syndrome_gene_id = "
        pszSQL += "tblUserGenes.ky_syndrome_gene_id "
        pszSQL += "ORDER BY ch_gene_desc "

        Dim cmdGene As New OleDbCommand(pszSQL, cn)
        ' Parameters are added in the same order as the ? markers, syndrome first and then user,
        ' because OleDb matches them by position.
        cmdGene.Parameters.AddWithValue("@SyndromeID", CInt(txtSyndromeID.Text))
        cmdGene.Parameters.AddWithValue("@UserID", CInt(txtUserID.Text))

        Dim objReader As OleDbDataReader = cmdGene.ExecuteReader()

        If Err.Number <> 0 Then
            pszErrorText = "H041-15 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H041-15 " & pszSQL
            Call WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        ' An empty result is shown as the H041-21 message, and the array is left as it was.
        If objReader.HasRows = True Then

            ' The index restarts at 0 so arrUserGeneIDs(i) pairs with lstUserGenes item i.
            pintH041Index = 0

            While objReader.Read()

                lstUserGenes.Items.Add(objReader.Item(0).ToString())

                ReDim Preserve arrUserGeneIDs(pintH041Index)
                arrUserGeneIDs(pintH041Index) = objReader.Item(1).ToString()

                pintH041Index = pintH041Index + 1

                If Err.Number <> 0 Then
                    pszErrorText = "H041-18 " & Err.Number & " " & Err.Description
                    Call WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H041-18 " & pszSQL
                    Call WriteDiagnostics()
                    Exit While
                End If
            End While
        Else
            pszErrorText = "H041-21 no genes found for this user"
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H041-21 " & pszSQL
            Call WriteDiagnostics()
        End If

        objReader.Close()
        cn.Close()

        If Err.Number <> 0 Then
            pszErrorText = "H041-24 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
        End If

    End Sub

    ''' <summary>
    ''' A user-gene selection enables Delete and Changes and records the row key; the -1 guard works
    ''' as it does for lstGenes.
    ''' </summary>
    Private Sub lstUserGenes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstUserGenes.SelectedIndexChanged

        On Error Resume Next
        If lstUserGenes.SelectedIndex < 0 Then Exit Sub

        txtMessage.Text = ""
        txtDelete.Enabled = True
        picDelete.Enabled = True
        txtChanges.Enabled = True
        picChanges.Enabled = True

        pintH041UserGeneID = arrUserGeneIDs(lstUserGenes.SelectedIndex)
        pszH041Gene = Trim(lstUserGenes.Text)

        If Err.Number <> 0 Then
            pszErrorText = "H041-27 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
        End If

    End Sub
    ''' <summary>
    ''' The Cancel flag is copied out and written back unchanged around the EndTheApp call.
    ''' </summary>
    Private Sub frmIMSH041_Closing(eventSender As Object, eventArgs As CancelEventArgs) Handles Me.Closing

        Dim Cancel As Short = eventArgs.Cancel

        Call EndTheApp()

        eventArgs.Cancel = Cancel

    End Sub
    ''' <summary>
    ''' Each text box forwards its click to the matching picture handler, so both controls share one
    ''' action.
    ''' </summary>
    Private Sub txtAdd_Click(eventSender As Object, eventArgs As EventArgs) Handles txtAdd.Click
        Call picAdd_Click(picAdd, New System.EventArgs())
    End Sub

    Private Sub txtChanges_Click(eventSender As Object, eventArgs As EventArgs) Handles txtChanges.Click
        Call picChanges_Click(picChanges, New System.EventArgs())
    End Sub

    Private Sub txtDelete_Click(eventSender As Object, eventArgs As EventArgs) Handles txtDelete.Click
        Call picDelete_Click(picDelete, New System.EventArgs())
    End Sub

    Private Sub txtMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles txtMenu.Click
        Call picMenu_Click(picMenu, New System.EventArgs())
    End Sub

    Private Sub txtPrior_Click(eventSender As Object, eventArgs As EventArgs) Handles txtPrior.Click
        Call picPrior_Click(picPrior, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Checks for an existing user link to the selected gene and inserts a new row only when none
    ''' is found.
    ''' </summary>
    Private Sub picAdd_Click(eventSender As Object, eventArgs As EventArgs) Handles picAdd.Click

        On Error Resume Next

        txtMessage.Text = ""

        Call OpenLocalDatabaseConnection()

        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        pszSQL = "SELECT ky_user_gene_id from tblUserGenes "
        pszSQL += "WHERE ky_user_id = ? "
        pszSQL += "AND ky_syndrome_gene_id = " & pintH041SyndromeGeneID

        Dim cmdCount As New OleDbCommand(pszSQL, cn)
        cmdCount.Parameters.AddWithValue("@UserID", CInt(txtUserID.Text))

        Dim objReader As OleDbDataReader = cmdCount.ExecuteReader()

        If Err.Number <> 0 Then
            pszErrorText = "H041-72 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H041-72 " & pszSQL
            Call WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        ' Any returned row means the link already exists, so H041-75 is shown and nothing is
        ' inserted.
        If objReader.HasRows = True Then

            pszErrorText = "H041-75 The user is already linked to this syndrome and gene"
            txtMessage.Text = pszErrorText
            objReader.Close()
            cn.Close()
            Exit Sub
        Else

            ' Closing the reader frees cn for the insert command that follows on the same
            ' connection.
            objReader.Close()

            ' The syndrome and user bind in order to the two ? markers, and the gene key is
            ' appended as text.
            pszSQL = "INSERT INTO tblUserGenes (ky_syndrome_id,ky_user_id,ky_syndrome_gene_id) "
            pszSQL += "VALUES (?,?,"
            pszSQL += pintH041SyndromeGeneID & ")"

            cmdCount = New OleDbCommand(pszSQL, cn)
            cmdCount.Parameters.AddWithValue("@SyndromeID", CInt(txtSyndromeID.Text))
            cmdCount.Parameters.AddWithValue("@UserID", CInt(txtUserID.Text))

            cmdCount.ExecuteNonQuery()

            If Err.Number <> 0 Then
                pszErrorText = "H041-78 " & Err.Number & " " & Err.Description
                Call WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H041-78 " & pszSQL
                Call WriteDiagnostics()
            Else
                txtMessage.Text = "H041-81 Add successful"
            End If

            cn.Close()

            ' FillTheUserGenes clears txtMessage, so the result text is restored only when the
            ' refill leaves it blank; a refill error or the no-genes message takes its place.
            Dim pszH041Message As String = txtMessage.Text
            Call FillTheUserGenes()
            If txtMessage.Text = "" Then txtMessage.Text = pszH041Message

        End If

    End Sub
    ''' <summary>
    ''' Hides this form, then copies the syndrome, category and user fields and the selected
    ''' user-gene key and text into frmIMSH056 before showing it.
    ''' </summary>
    Private Sub picChanges_Click(eventSender As Object, eventArgs As EventArgs) Handles picChanges.Click

        Me.Hide()

        frmIMSH056.txtSyndromeID.Text = txtSyndromeID.Text
        frmIMSH056.txtSyndrome.Text = txtDescription.Text
        frmIMSH056.txtCategoryCode.Text = txtCategoryCode.Text
        frmIMSH056.txtCategory.Text = txtCategory.Text
        frmIMSH056.txtUserID.Text = txtUserID.Text
        frmIMSH056.txtUserName.Text = txtUserName.Text
        ' The Long key becomes the text box's string through implicit conversion.
        frmIMSH056.txtGeneID.Text = pintH041UserGeneID
        frmIMSH056.txtGene.Text = pszH041Gene

        frmIMSH056.Show()

        If Err.Number <> 0 Then
            pszErrorText = "H041-87 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
        End If

    End Sub

    ''' <summary>
    ''' Deletes the tblUserGenes row whose key came from the last lstUserGenes selection; on success
    ''' Delete and Changes are disabled because that key no longer names a row.
    ''' </summary>
    Private Sub picDelete_Click(eventSender As Object, eventArgs As EventArgs) Handles picDelete.Click

        On Error Resume Next

        txtMessage.Text = ""

        Call OpenLocalDatabaseConnection()

        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        pszSQL = "DELETE FROM tblUserGenes WHERE ky_user_gene_id = " & pintH041UserGeneID

        Dim cmdDelete As New OleDbCommand(pszSQL, cn)

        cmdDelete.ExecuteNonQuery()

        If Err.Number <> 0 Then
            pszErrorText = "H041-90 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H041-90 " & pszSQL
            Call WriteDiagnostics()
        Else
            picDelete.Enabled = False
            txtDelete.Enabled = False
            picChanges.Enabled = False
            txtChanges.Enabled = False
            txtMessage.Text = "H041-93 Delete successful"
        End If

        cn.Close()

        ' The success or error text is kept across the refill in the same way as in picAdd_Click.
        Dim pszH041Message As String = txtMessage.Text
        Call FillTheUserGenes()
        If txtMessage.Text = "" Then txtMessage.Text = pszH041Message

        If Err.Number <> 0 Then
            pszErrorText = "H041-90 " & Err.Number & " " & Err.Description
            Call WriteDiagnostics()
        End If

    End Sub
    ''' <summary>
    ''' Hiding instead of closing keeps frmIMSH041_Closing, and so EndTheApp, from running when
    ''' moving to another form.
    ''' </summary>
    Private Sub picMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles picMenu.Click

        Me.Hide()
        frmIMSH000.Show()

    End Sub

    Private Sub picPrior_Click(eventSender As Object, eventArgs As EventArgs) Handles picPrior.Click

        Me.Hide()
        frmIMSH033.Show()

    End Sub
    ''' <summary>
    ''' A right-click on the form passes this form's name and caption to frmIMSH025 and shows it.
    ''' </summary>
    Private Sub frmIMSH041_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick

        On Error Resume Next

        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H041-96 " & Err.Number & " " & Err.Description
                Call WriteDiagnostics()
            End If
        End If

    End Sub

End Class
