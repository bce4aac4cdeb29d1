' Lets a user list, add and delete the gene rows of one syndrome, whose id is read from
' txtSyndromeID each time the form is activated. Activation clears the inputs and loads the
' gene-type descriptions for the default language into lstTypes. The matching type codes are kept
' in arrGeneTypes at the same indexes, and FillTheGenes then lists the syndrome's genes. Choosing
' a type enables Add, and choosing a gene row stores its id and enables Delete. Add and Delete
' each open the shared connection cn, run one statement, close it and call FillTheGenes again, so
' the list always reflects the table after a change.
Imports System.ComponentModel
Imports System.Data.OleDb

Public Class frmIMSH035

    ''' <summary>
    ''' Key of the chosen gene row, read from the hidden sixth column of lstGenes and used as the
    ''' only filter of the DELETE in picDelete_Click.
    ''' </summary>
    Dim pintH035GeneID As Long
    ''' <summary>
    ''' Set from txtSyndromeID on every activation; FillTheGenes and the INSERT both concatenate it
    ''' into their SQL as a plain number.
    ''' </summary>
    Dim pintH035SyndromeID As Long
    ''' <summary>
    ''' Write position in arrGeneTypes while the type codes are read; reset to 0 on every
    ''' activation.
    ''' </summary>
    Dim pintH035Index As Integer
    ''' <summary>
    ''' Code of the chosen gene type, stored in cc_gene_type by the INSERT; if it is still Nothing,
    ''' the insert passes an empty string instead.
    ''' </summary>
    Dim pszH035GeneType As String
    ''' <summary>
    ''' Parallel to lstTypes.Items: the code at index i belongs to the description shown at list
    ''' index i.
    ''' </summary>
    Dim arrGeneTypes() As String
    Dim arrGeneIDs() As Long

    ''' <summary>
    ''' Places the form at the top-left corner with the same size and icon as frmIMSH000; any error
    ''' is only logged as H035-00.
    ''' </summary>
    Private Sub frmIMSH035_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        On Error Resume Next
        WindowState = FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon
        If Err.Number <> 0 Then
            pszErrorText = "H035-00 " + CStr(Err.Number) + " " + Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Runs on every activation, including each return from another form, so the type list, the
    ''' gene list and the three gene inputs are rebuilt or cleared each time, while the chromosome
    ''' box keeps its text.
    ''' </summary>
    Private Sub frmIMSH035_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        On Error Resume Next
        pszErrorText = "H035-01 activated at  " & CStr(Now)
        WriteDiagnostics()
        WindowState = FormWindowState.Normal
        txtMessage.Text = ""
        BackColor = frmIMSH000.BackColor
        '
        ' disable the buttons for now
        '
        txtAdd.Enabled = False
        txtDelete.Enabled = False
        picAdd.Enabled = False
        picDelete.Enabled = False
        '
        ' set colors
        '
        lblChromosome.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblChromosome0.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblGene.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblGenes.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblOnset.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblRange.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblRegion.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblSyndrome.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblType.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        ' Lists and clickable boxes get the enabled colour; the description and message boxes get
        ' the disabled colour.
        lstTypes.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstGenes.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtDescription.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtAdd.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtChromosome.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtDelete.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtGene.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtOnset.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtRegion.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtGene.Text = ""
        txtOnset.Text = ""
        txtRegion.Text = ""
        lstTypes.Items.Clear()
        lstGenes.Clear()
        '
        ' get the gene types into the listbox
        '
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub
        pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
        pszSQL = pszSQL + "WHERE cc_common_type = 'GT' AND cc_language = ? "
        pszSQL = pszSQL + "AND cc_common_value <> 'AA' "
        pszSQL = pszSQL + "ORDER BY cc_common_value"
        Dim cmiH035 As New OleDbCommand(pszSQL, cn)
        cmiH035.Parameters.AddWithValue("@language", If(pszDefaultLanguage, ""))
        Dim rdsH035 As OleDbDataReader = cmiH035.ExecuteReader
        ' If the query fails, the error and then the SQL are logged under the same code, the
        ' connection is closed and the form stays with empty lists.
        If Err.Number <> 0 Then
            pszErrorText = "H035-03 " + CStr(Err.Number) + " " + Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H035-03 " + pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        ' ReDim Preserve grows arrGeneTypes by one per row, so three rows give codes at indexes 0,
        ' 1 and 2, the same indexes the three list items get.
        pintH035Index = 0
        If rdsH035.HasRows Then
            Do Until rdsH035.Read = False
                lstTypes.Items.Add(rdsH035.Item(0).ToString)
                ReDim Preserve arrGeneTypes(pintH035Index)
                arrGeneTypes(pintH035Index) = rdsH035.Item(1).ToString
                pintH035Index = pintH035Index + 1
                If Err.Number <> 0 Then
                    pszErrorText = "H035-06 " + CStr(Err.Number) + " " + Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H035-06 " + pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            ' With no GT rows, lstTypes stays empty, so Add can never be enabled.
            pszErrorText = "H035-09 no GT common codes found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H035-09 " + pszSQL
            WriteDiagnostics()
        End If
        rdsH035.Close()
        ' The syndrome id must be set before FillTheGenes, which builds its query from it; cn is
        ' closed first because FillTheGenes opens the connection again itself.
        pintH035SyndromeID = CLng(txtSyndromeID.Text)
        cn.Close()
        FillTheGenes()
        If Err.Number <> 0 Then
            pszErrorText = "H035-18 " + CStr(Err.Number) + " " + Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Maps the list index to the code kept in arrGeneTypes and turns on Add.
    ''' </summary>
    Private Sub lstTypes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstTypes.SelectedIndexChanged
        On Error Resume Next
        If lstTypes.SelectedIndex < 0 Then Exit Sub
        txtAdd.Enabled = True
        picAdd.Enabled = True
        ' Clearing lstTypes during activation also raises this event with SelectedIndex -1, which
        ' leaves above without enabling Add.
        pszH035GeneType = arrGeneTypes(lstTypes.SelectedIndex)
        If Err.Number <> 0 Then
            pszErrorText = "H035-21 " + CStr(Err.Number) + " " + Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the gene ListView. ListView.Clear removes columns as well as items, so the six
    ''' columns are added again on every call; the list is hidden while it is filled.
    ''' </summary>
    Private Sub FillTheGenes()
        On Error Resume Next
        lstGenes.Visible = False
        lstGenes.Clear()
        lstGenes.Columns.Add("Chromosome", 120, HorizontalAlignment.Left)
        lstGenes.Columns.Add("Region", 100, HorizontalAlignment.Left)
        lstGenes.Columns.Add("Description", 280, HorizontalAlignment.Left)
        lstGenes.Columns.Add("Type", 100, HorizontalAlignment.Left)
        lstGenes.Columns.Add("Onset", 70, HorizontalAlignment.Left)
        ' One-pixel column holding ky_syndrome_gene_id, read back through SubItems(5) when a row
        ' is selected.
        lstGenes.Columns.Add("", 1, HorizontalAlignment.Left)
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub
        ' Seven slots, indexes 0 to 6, while only the first six query columns are copied into
        ' them.
        Dim arrGenes(6) As String
        ' The join with tblCommonCodes on the gene type code supplies the type description in the
        ' default language. A gene whose type has no GT row in that language is not listed. Rows
        ' are sorted by chromosome, then region, then gene.
        pszSQL = "SELECT int_chromosome,ch_region_desc,ch_gene_desc,ch_common_desc,int_onset,ky_syndrome_gene_id,cc_gene_type "
        pszSQL = pszSQL + "FROM tblSyndromeGenes, tblCommonCodes "
        pszSQL = pszSQL + "WHERE ky_syndrome_id = " + CStr(pintH035SyndromeID) + " AND cc_common_type = 'GT' "
        pszSQL = pszSQL + "AND cc_language = ? AND cc_common_value = cc_gene_type "
        pszSQL = pszSQL + "ORDER BY int_chromosome,ch_region_desc,ch_gene_desc "
        Dim cmiH035 As New OleDbCommand(pszSQL, cn)
        cmiH035.Parameters.AddWithValue("@language", If(pszDefaultLanguage, ""))
        Dim rdsH035 As OleDbDataReader = cmiH035.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H035-24 " + CStr(Err.Number) + " " + Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H035-24 " + pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        ' When the syndrome has no genes, the empty list is shown with the H035-30 message.
        If rdsH035.HasRows Then
            Do Until rdsH035.Read = False
                arrGenes(0) = rdsH035.Item(0).ToString
                arrGenes(1) = rdsH035.Item(1).ToString
                arrGenes(2) = rdsH035.Item(2).ToString
                arrGenes(3) = rdsH035.Item(3).ToString
                arrGenes(4) = rdsH035.Item(4).ToString
                arrGenes(5) = rdsH035.Item(5).ToString
                Dim row As New ListViewItem(arrGenes)
                lstGenes.Items.Add(row)
                If Err.Number <> 0 Then
                    pszErrorText = "H035-27 " + CStr(Err.Number) + " " + Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H035-27 " + pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            pszErrorText = "H035-30 no genes found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H035-30 " + pszSQL
            WriteDiagnostics()
        End If
        ' The list is shown again only on this path; the reader and connection are closed after
        ' it.
        lstGenes.Visible = True
        rdsH035.Close()
        cn.Close()

        If Err.Number <> 0 Then
            pszErrorText = "H035-33 " + CStr(Err.Number) + " " + Err.Description
            WriteDiagnostics()
        End If

    End Sub


    ''' <summary>
    ''' Stores the key of the first selected row and turns on Delete.
    ''' </summary>
    Private Sub lstGenes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstGenes.SelectedIndexChanged
        On Error Resume Next
        If lstGenes.SelectedItems.Count = 0 Then Exit Sub
        txtDelete.Enabled = True
        picDelete.Enabled = True
        ' This event also fires when the selection is cleared. The handler has then already left,
        ' so Delete is not turned on with the id that was selected before.
        pintH035GeneID = CInt(lstGenes.SelectedItems(0).SubItems(5).Text)
        If Err.Number <> 0 Then
            pszErrorText = "H035-36 " + CStr(Err.Number) + " " + Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Closing this form ends the whole application through EndTheApp; the Cancel flag is read
    ''' before that call and written back after it.
    ''' </summary>
    Private Sub frmIMSH035_Closing(eventSender As Object, eventArgs As CancelEventArgs) Handles Me.Closing
        Dim Cancel As Short = eventArgs.Cancel

        EndTheApp()

        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' The text boxes act as captions for the picture buttons, so each click is passed to the
    ''' matching picture handler, and both behave the same.
    ''' </summary>
    Private Sub txtAdd_Click(eventSender As Object, eventArgs As EventArgs) Handles txtAdd.Click
        picAdd_Click(picAdd, New System.EventArgs())
    End Sub

    Private Sub txtPrior_Click(eventSender As Object, eventArgs As EventArgs) Handles txtPrior.Click
        picPrior_Click(picPrior, New System.EventArgs())
    End Sub

    Private Sub txtDelete_Click(eventSender As Object, eventArgs As EventArgs) Handles txtDelete.Click
        picDelete_Click(picDelete, New System.EventArgs())
    End Sub

    Private Sub txtMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Checks run in this order: chromosome numeric and from 0 to 23, gene not blank, region not
    ''' blank, onset numeric. The first failure shows its message and stops before any database
    ''' work.
    ''' </summary>
    Private Sub picAdd_Click(eventSender As Object, eventArgs As EventArgs) Handles picAdd.Click
        On Error Resume Next
        If IsNumeric(txtChromosome.Text) Then
        Else
            pszErrorText = "H035-66 Chromosome must be numeric and between 0 and 23"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        ' Val reads the leading number and CInt rounds it to the nearest whole number, ties to
        ' even. For example, "-1" stops at H035-67 and "24" at H035-68, while "23" passes.
        Dim pintChromosome As Integer = CInt(Val(txtChromosome.Text))
        If pintChromosome < 0 Then
            pszErrorText = "H035-67 Chromosome must be numeric and between 0 and 23"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        If pintChromosome > 23 Then
            pszErrorText = "H035-68 Chromosome must be numeric and between 0 and 23"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If
        ' The gene name must be filled in.
        If Len(Trim(txtGene.Text)) = 0 Then
            txtMessage.Text = "H035-69 Description cannot be blank"
            Exit Sub
        End If
        If Len(Trim(txtRegion.Text)) = 0 Then
            txtMessage.Text = "H035-72 region cannot be blank"
            Exit Sub
        End If
        ' Onset is checked only for being numeric; no range is applied.
        If IsNumeric(txtOnset.Text) Then
        Else
            txtMessage.Text = "H035-75 Onset years must be numeric"
            Exit Sub
        End If
        '
        ' insert the row
        '
        pszCleanString = Trim(txtGene.Text)
        ' CleanTheString works on pszCleanString, and the result is written back to the gene
        ' box.
        CleanTheString()
        txtGene.Text = pszCleanString
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub
        ' Region, gene and type go in as OleDb parameters, which bind by position, so they must be
        ' added in the order of the three ? markers. Onset, syndrome id and chromosome text are
        ' written straight into the SQL.
        pszSQL = "INSERT INTO tblSyndromeGenes (ch_region_desc,ch_gene_desc,int_onset,ky_syndrome_id,cc_gene_type,int_chromosome) VALUES (?,?,"
        pszSQL = pszSQL + CStr(txtOnset.Text) + ","
        pszSQL = pszSQL + CStr(pintH035SyndromeID) + ",?,"
        pszSQL = pszSQL + Trim(txtChromosome.Text) + ")"
        Dim cmiH035 As New OleDbCommand(pszSQL, cn)
        cmiH035.Parameters.AddWithValue("@region", Trim(txtRegion.Text))
        cmiH035.Parameters.AddWithValue("@gene", Trim(txtGene.Text))
        cmiH035.Parameters.AddWithValue("@type", If(pszH035GeneType, ""))
        ' The outcome only decides the message; the connection is closed and the list refilled
        ' either way.
        cmiH035.ExecuteNonQuery()
        If Err.Number <> 0 Then
            pszErrorText = "H035-78 " + CStr(Err.Number) + " " + Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H035-78 " + pszSQL
            WriteDiagnostics()
        Else
            txtMessage.Text = "H035-81 Add successful"
        End If
        cn.Close()
        FillTheGenes()
    End Sub

    ''' <summary>
    ''' Hides this form and shows frmIMSH033; nothing here is saved or reset.
    ''' </summary>
    Private Sub picPrior_Click(eventSender As Object, eventArgs As EventArgs) Handles picPrior.Click
        Me.Hide()
        frmIMSH033.Show()
    End Sub

    ''' <summary>
    ''' Deletes the row whose key was stored at the last gene selection. On success, Delete is
    ''' turned off because the refill drops that row and the selection.
    ''' </summary>
    Private Sub picDelete_Click(eventSender As Object, eventArgs As EventArgs) Handles picDelete.Click
        On Error Resume Next
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub
        pszSQL = "DELETE FROM tblSyndromeGenes WHERE ky_syndrome_gene_id = " + CStr(pintH035GeneID)
        Dim cmiH035 As New OleDbCommand(pszSQL, cn)
        cmiH035.ExecuteNonQuery()
        If Err.Number <> 0 Then
            pszErrorText = "H035-90 " + CStr(Err.Number) + " " + Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H035-90 " + pszSQL
            WriteDiagnostics()
        Else
            picDelete.Enabled = False
            txtDelete.Enabled = False
            txtMessage.Text = "H035-93 Delete successful"
        End If
        cn.Close()
        FillTheGenes()
    End Sub


    ''' <summary>
    ''' Hides this form and returns to the main form frmIMSH000.
    ''' </summary>
    Private Sub picMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles picMenu.Click
        Me.Hide()
        frmIMSH000.Show()
    End Sub

    ''' <summary>
    ''' A right-click opens frmIMSH025 and fills its txtFrom box with this form's name and caption;
    ''' other buttons do nothing.
    ''' </summary>
    Private Sub frmIMSH035_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        On Error Resume Next
        If e.Button = MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name + " " + Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H035-96 " + CStr(Err.Number) + " " + Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub


End Class
