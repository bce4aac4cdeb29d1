''' <summary>
''' Shows genes grouped by category. Each time the form is activated it loads the list of categories
''' from the common codes table. It then fills the four-column gene grid for the category code in
''' txtCategoryCode. Picking a category in the list looks up its code in arrCodes and refills the
''' grid through FillTheGrid. Both queries open the shared connection cn, read through a data reader
''' and close cn before returning. Errors are caught with On Error Resume Next, checked through
''' Err.Number and written out through WriteDiagnostics with an "H038-nn" tag.
''' </summary>
Public Class frmIMSH038
    ''' <summary>
    ''' Count of category rows read so far; it also serves as the next free slot in arrCodes.
    ''' </summary>
    Dim pintH038Index As Integer
    ''' <summary>
    ''' Category code that FillTheGrid filters on. It is set from txtCategoryCode on activation and
    ''' from arrCodes when the user selects a category.
    ''' </summary>
    Dim pszH038CategoryCode As String
    ''' <summary>
    ''' Parallel to lstCategories.Items: entry i holds the code of the category shown at list index
    ''' i.
    ''' </summary>
    Dim arrCodes() As String
    Private Sub frmIMSH038_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        On Error Resume Next
        WindowState = System.Windows.Forms.FormWindowState.Normal
        Top = 0
        Left = 0
        ' Matches the size and icon of frmIMSH000, so switching between the two forms keeps the
        ' same window area.
        Width = frmIMSH000.Width
        Height = frmIMSH000.Height
        Icon = frmIMSH000.Icon
        If Err.Number Then
            pszErrorText = "H038-00 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    Private Sub frmIMSH038_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        On Error Resume Next
        ' Logs each activation, because the list and grid are rebuilt every time the form is shown
        ' again.
        pszErrorText = "H038-01 activated at  " & Now
        WriteDiagnostics()
        WindowState = System.Windows.Forms.FormWindowState.Normal
        txtMessage.Text = ""
        MyBase.BackColor = frmIMSH000.BackColor
        ' The grid's first fill uses whatever code is in txtCategoryCode, before the user has
        ' picked anything in the list.
        pszH038CategoryCode = Trim(txtCategoryCode.Text)
        lblCategory.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblGenes.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lstCategories.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstGenes.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtCategoryDesc.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtGenes.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        ' Cleared before reloading so repeated activations don't append duplicate categories.
        lstCategories.Items.Clear()

        '   Open the database
        OpenLocalDatabaseConnection()
        ' If no connection could be opened, the form keeps its colours but its lists stay empty.
        If pszDatabaseStatus = "none" Then Exit Sub
        pszSQL = "SELECT ch_common_desc,cc_common_value "
        pszSQL = pszSQL & "FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_language = ? "
        ' Only common codes of type 'SC' are listed, minus the 'AA' value, sorted by their
        ' description text.
        pszSQL = pszSQL & "AND cc_common_type = 'SC' "
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        pszSQL = pszSQL & "ORDER BY ch_common_desc"

        '  Set up for the return
        Dim dbCommand1 As New System.Data.OleDb.OleDbCommand(pszSQL, cn)
        ' A Nothing language is sent as an empty string, so the parameter always has a value.
        dbCommand1.Parameters.AddWithValue("@language", If(pszDefaultLanguage, ""))
        Dim dbReader1 As System.Data.OleDb.OleDbDataReader = dbCommand1.ExecuteReader()

        '   Start working the table
        If Err.Number Then
            pszErrorText = "H038-03 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H038-03 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        Else
            pintH038Index = 0
            ' The text goes into the list and the code into arrCodes at the same index. For
            ' example, the third row read lands at list index 2 and arrCodes(2), and pintH038Index
            ' then becomes 3.
            While dbReader1.Read()
                lstCategories.Items.Add(dbReader1.Item(0).ToString)
                ' The array grows by one slot per row and keeps the earlier codes.
                ReDim Preserve arrCodes(pintH038Index)
                arrCodes(pintH038Index) = dbReader1.Item(1).ToString
                If Err.Number Then
                    pszErrorText = "H038-06 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H038-06 " & pszSQL
                    WriteDiagnostics()
                    Exit While
                Else
                    pintH038Index = pintH038Index + 1
                End If
            End While

            ' Close the cursors, connection
            dbReader1.Close()
            ' cn is closed before FillTheGrid runs, because FillTheGrid opens and closes the
            ' connection itself.
            cn.Close()

            '   Fill up the list view
            FillTheGrid()
            If Err.Number Then
                pszErrorText = "H038-09 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds lstGenes from scratch for pszH038CategoryCode and puts the row count in txtGenes.
    ''' </summary>
    Private Sub FillTheGrid()

        ' Dimension variables
        Dim pszMember(3) As String
        Dim pintRecordCount As Integer
        Dim dbCommand1 As System.Data.OleDb.OleDbCommand
        Dim dbReader1 As System.Data.OleDb.OleDbDataReader
        Dim itmX As System.Windows.Forms.ListViewItem

        '   Zero out fields
        lstGenes.Clear()
        txtGenes.Text = "0"
        pintRecordCount = 0

        '   Set up the lists
        On Error Resume Next
        ' Hiding the list while rows are added avoids repainting it for every item. Every exit
        ' path below makes it visible again.
        lstGenes.Visible = False
        ' Clear also removes the columns, so they are added again on each fill.
        lstGenes.Clear()
        lstGenes.Columns.Add("Gene", 130, HorizontalAlignment.Left)
        lstGenes.Columns.Add("Syndrome", 320, HorizontalAlignment.Left)
        lstGenes.Columns.Add("Chromosome", 120, HorizontalAlignment.Right)
        lstGenes.Columns.Add("Region", 90, HorizontalAlignment.Left)

        OpenLocalDatabaseConnection()
        ' The list is shown again before exiting early, so it is not left hidden.
        If pszDatabaseStatus = "none" Then lstGenes.Visible = True : Exit Sub
        pszSQL = "SELECT ch_gene_desc,ch_syndrome_desc,int_chromosome,ch_region_desc "
        pszSQL = pszSQL & "FROM tblSyndromes,tblSyndromeGenes "
        ' Joins syndromes to their genes and keeps only rows for the selected category. Rows come
        ' out sorted by gene, then syndrome.
        pszSQL = pszSQL & "WHERE tblSyndromes.ky_syndrome_id = tblSyndromeGenes.ky_syndrome_id "
        pszSQL = pszSQL & "AND cc_category = ? "
        pszSQL = pszSQL & "ORDER BY ch_gene_desc,ch_syndrome_desc"

        '  Set up for the return
        dbCommand1 = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
        dbCommand1.Parameters.AddWithValue("@category", If(pszH038CategoryCode, ""))
        dbReader1 = dbCommand1.ExecuteReader()

        '   Start working the table
        If Err.Number Then
            pszErrorText = "H038-12 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H038-12 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            lstGenes.Visible = True
            Exit Sub
        Else
            While dbReader1.Read()
                ' The counter goes up before the row is added, so if adding the row fails the
                ' count includes that row.
                pintRecordCount = pintRecordCount + 1
                pszMember(0) = Trim(dbReader1.Item(0).ToString)
                pszMember(1) = Trim(dbReader1.Item(1).ToString)
                pszMember(2) = Trim(dbReader1.Item(2).ToString)
                pszMember(3) = Trim(dbReader1.Item(3).ToString)
                ' The four trimmed fields fill the Gene, Syndrome, Chromosome and Region columns
                ' in that order.
                itmX = New ListViewItem(pszMember)
                lstGenes.Items.Add(itmX)
                If Err.Number Then
                    pszErrorText = "H038-15 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H038-15 " & pszSQL
                    WriteDiagnostics()
                    Exit While
                End If
            End While
            dbReader1.Close()
            cn.Close()
            ' The integer count is converted implicitly to text for display.
            txtGenes.Text = pintRecordCount
            lstGenes.Visible = True
            If Err.Number Then
                pszErrorText = "H038-18 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub
    Private Sub lstCategories_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCategories.SelectedIndexChanged

        On Error Resume Next
        ' SelectedIndex points to the same slot in arrCodes, because both were filled in the same
        ' loop order.
        pszH038CategoryCode = arrCodes(lstCategories.SelectedIndex)
        txtCategoryDesc.Text = Trim(lstCategories.Text)
        FillTheGrid()
        If Err.Number Then
            pszErrorText = "H038-21 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    Private Sub frmIMSH038_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Keeps whatever Cancel value the event came with and puts it back after EndTheApp.
        Dim Cancel As Boolean = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        ' Clicking the caption text does the same as clicking its picture.
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub

    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
        picPrior_Click(picPrior, New System.EventArgs())
    End Sub

    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click

        ' The form is hidden, not closed, so the Closing handler and EndTheApp don't run when
        ' navigating.
        Me.Hide()
        frmIMSH000.Show()

    End Sub
    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click

        Me.Hide()
        ' Returns to frmIMSH033, which the Prior button treats as the previous screen.
        frmIMSH033.Show()

    End Sub

    Private Sub frmIMSH038_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick

        On Error Resume Next
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' Passes this form's name and caption to frmIMSH025 before showing it, so that form
            ' knows where it was opened from.
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number Then
                pszErrorText = "H038-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If

    End Sub
End Class
