' Shows a five-column list of chromosome genes with their syndrome and category descriptions,
' rebuilt from the local database each time the form is activated, with the row count shown beside
' it. Load copies size, colour and icon from frmIMSH000, and the menu and prior controls hide this
' form and show frmIMSH000 or frmIMSH033. Handlers run under On Error Resume Next and report
' through the shared pszErrorText and WriteDiagnostics pair, so pszErrorText must be set before
' each call. Closing the form calls EndTheApp.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmIMSH039
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Count of rows added to lstGenes during the latest activation; reset to zero before each
    ''' query and shown in txtGenes.
    ''' </summary>
    Private pintH039Index As Integer

    Private Sub frmIMSH039_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Execution carries on past each failing line, so any error in the copying below is logged
        ' once, after all of it has run.
        On Error Resume Next

        WindowState =System.Windows.Forms.FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
       
        Me.Width =frmIMSH000.Width
        Me.Height =frmIMSH000.Height
        Me.BackColor =frmIMSH000.BackColor
        Me.Icon =frmIMSH000.Icon

        If Err.Number <> 0 Then
            pszErrorText = "H039-00 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    ''' <summary>
    ''' Runs on every activation, not just the first, so everything here must leave the list in the
    ''' same state when repeated.
    ''' </summary>
    Private Sub frmIMSH039_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        Dim my_listviewitem As ListViewItem
        Dim report_array(5) As String
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim rdr As System.Data.OleDb.OleDbDataReader
        On Error Resume Next


        WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.txtMessage.Text = ""

        pszErrorText = "H039-01 activated at  " & Now
        WriteDiagnostics()

        txtMenu.BackColor =System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor =System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstGenes.BackColor =System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        txtGenes.BackColor =System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        txtMessage.BackColor =System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        lblGenes.BackColor =System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)

        ' ListView.Clear removes columns as well as items, so re-adding the five headers keeps one
        ' set per activation; the list stays hidden until filling ends.
        lstGenes.Visible = False
        lstGenes.Clear()
        lstGenes.Columns.Add("Chromosome", 120, HorizontalAlignment.Right)
        lstGenes.Columns.Add("Region", 75, HorizontalAlignment.Left)
        lstGenes.Columns.Add("Gene Name", 110, HorizontalAlignment.Left)
        lstGenes.Columns.Add("Syndrome", 200, HorizontalAlignment.Left)
        lstGenes.Columns.Add("Category", 225, HorizontalAlignment.Left)

        pintH039Index = 0

        Call OpenLocalDatabaseConnection()

        ' With no connection the list stays hidden and empty, and txtGenes keeps whatever count it
        ' showed before.
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        pszSQL = "SELECT int_chromosome,ch_region_desc,ch_gene_desc,ch_syndrome_desc,ch_common_desc "
        pszSQL = pszSQL & "FROM tblSyndromeGenes,tblSyndromes,tblCommonCodes "
        ' OleDb binds parameters by position, so the single ? takes the language value added
        ' below.
        pszSQL = pszSQL & "WHERE cc_common_type = 'SC' AND cc_language = ? "
        ' Genes are joined to syndromes on ky_syndrome_id, and the category text comes from the
        ' 'SC' rows of tblCommonCodes whose value equals cc_category.
        pszSQL = pszSQL & "AND cc_common_value = cc_category AND tblSyndromes.ky_syndrome_id = tblSyndromeGenes.ky_syndrome_id "
        pszSQL = pszSQL & "ORDER BY int_chromosome,ch_region_desc,ch_gene_desc"

        cmd = New OleDb.OleDbCommand(pszSQL, cn)
        ' A Nothing language is sent as an empty string, so only category rows with an empty
        ' cc_language would then match.
        cmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        rdr = cmd.ExecuteReader()


        ' Under Resume Next a failed command leaves rdr unset, so this check must come before any
        ' read; both the error and the SQL text are logged.
        If Err.Number <> 0 Then

            pszErrorText = "H039-03 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            Me.txtMessage.Text = pszErrorText
            pszErrorText = "H039-03 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        While rdr.Read
            ' The count is raised before the item is added, so a row whose add fails is still
            ' counted.
            pintH039Index = pintH039Index + 1
            report_array(0) = Trim(rdr(0).ToString)
            report_array(1) = Trim(rdr(1).ToString)
            report_array(2) = Trim(rdr(2).ToString)
            report_array(3) = Trim(rdr(3).ToString)
            report_array(4) = Trim(rdr(4).ToString)

            ' The first array element becomes the item text under Chromosome and the following
            ' ones fill the later columns as subitems.
            my_listviewitem = New ListViewItem(report_array)

            lstGenes.Items.Add(my_listviewitem)

            ' An error from any line of the loop body stops reading, and rows already added stay
            ' in the list.
            If Err.Number <> 0 Then

                pszErrorText = "H039-06 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                Me.txtMessage.Text = pszErrorText
                pszErrorText = "H039-06 " & pszSQL
                WriteDiagnostics()
                Exit While
            End If
        End While

        ' Reached after a loop error too, so the reader and connection are closed and the partial
        ' count is shown.
        rdr.Close()
        cn.Close()

        txtGenes.Text = CStr(pintH039Index)


        lstGenes.Visible = True

        If Err.Number <> 0 Then

            pszErrorText = "H039-09 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub
    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        ' The form is hidden rather than closed, because closing it runs EndTheApp.
        Me.Hide()
        frmIMSH000.Show()
    End Sub

    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
        Me.Hide()

        frmIMSH033.Show()


    End Sub
    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        ' The text boxes reuse the picture handlers, so both controls navigate alike.
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub
    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
        picPrior_Click(picPrior, New System.EventArgs())
    End Sub

    Private Sub frmIMSH039_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The Cancel flag is read before EndTheApp and written back unchanged.
        Dim Cancel As Boolean = eventArgs.Cancel

        Call EndTheApp()

        eventArgs.Cancel = Cancel
    End Sub
    Private Sub frmIMSH039_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        On Error Resume Next

        ' A right click passes this form's name and caption to frmIMSH025's txtFrom before showing
        ' that form.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()

            If Err.Number <> 0 Then

                pszErrorText = "H039-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub
End Class
