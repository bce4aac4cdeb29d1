' Loads every gene-to-syndrome row from the local database into a five-column list view each time
' the form is activated, and passes the gene picked there on to frmIMSH043. Work is shared through
' module-level state set elsewhere: the connection cn, the query text pszSQL, pszDatabaseStatus
' and the colour values. Errors are trapped with On Error Resume Next, so a failing step does not
' stop the handler; each one is written through pszErrorText and WriteDiagnostics with an
' "H037-nn" code. Navigation hides this form and shows another, and closing it ends the
' application.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Public Class frmIMSH037

    ''' <summary>
    ''' Reset to 0 on every activation and counted up once per row read, so after loading it holds
    ''' the number of rows shown in txtGenes.
    ''' </summary>
    Dim pintH037Index As Integer ' index into search results list

    ''' <summary>
    ''' Copies size, colour and icon from frmIMSH000 so the forms look the same; a failing step only
    ''' gets logged.
    ''' </summary>
    Private Sub frmIMSH037_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Me.WindowState = FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.BackColor = frmIMSH000.BackColor
        Me.Icon = frmIMSH000.Icon
        If Err.Number <> 0 Then
            pszErrorText = "H037-00 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    Private Sub frmIMSH037_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        ' Indexes 0 to 5, but only 0 to 4 are filled; the same array is refilled for every row.
        Dim arr(5) As String
        On Error Resume Next
        Me.WindowState = FormWindowState.Normal
        txtMessage.Text = ""
        pszErrorText = "H037-01 activated at  " & Now
        WriteDiagnostics()

        txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstGenes.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtGenes.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtGeneNotes.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        lblGenes.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)

        ' The list stays hidden while it fills; Clear removes columns as well as items, so
        ' re-adding columns on each activation does not duplicate them.
        lstGenes.Visible = False
        lstGenes.Clear()
        lstGenes.Columns.Add("Gene Name", 120, HorizontalAlignment.Left)
        lstGenes.Columns.Add("Chromosome", 130, HorizontalAlignment.Right)
        lstGenes.Columns.Add("Region", 85, HorizontalAlignment.Left)
        lstGenes.Columns.Add("Syndrome", 175, HorizontalAlignment.Left)
        lstGenes.Columns.Add("Category", 170, HorizontalAlignment.Left)
        pintH037Index = 0

        ' If no connection could be opened, status is "none" and the form is left with the list
        ' hidden and no count.
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        ' Category text comes from common codes of type 'SC' whose value matches cc_category,
        ' filtered by language; rows are sorted by gene name.
        pszSQL = "SELECT ch_gene_desc,int_chromosome,ch_region_desc,ch_syndrome_desc,ch_common_desc "
        pszSQL = pszSQL & "FROM tblSyndromeGenes,tblSyndromes,tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_common_type = 'SC' AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_value = cc_category AND tblSyndromes.ky_syndrome_id = tblSyndromeGenes.ky_syndrome_id "
        pszSQL = pszSQL & "ORDER BY ch_gene_desc"

        Dim cmd As New OleDbCommand(pszSQL, cn)
        ' OleDb binds "?" placeholders by position, so the name here is not used; a Nothing
        ' language is sent as an empty string.
        cmd.Parameters.AddWithValue("cc_language", If(pszDefaultLanguage, ""))
        Dim dr As OleDbDataReader = cmd.ExecuteReader

        ' Under Resume Next a failed ExecuteReader only sets Err, so this check logs the error and
        ' the SQL, shows it, and closes the connection.
        If Err.Number <> 0 Then
            pszErrorText = "H037-03 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H037-03 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        While dr.Read

            ' Counted before the row is added, e.g. three rows read leave txtGenes showing "3".
            pintH037Index = pintH037Index + 1
            arr(0) = Trim(dr.Item(0).ToString) ' gene
            arr(1) = Trim(dr.Item(1).ToString) ' chromosome
            arr(2) = Trim(dr.Item(2).ToString) ' region
            arr(3) = Trim(dr.Item(3).ToString) ' syndrome
            arr(4) = Trim(dr.Item(4).ToString) ' category
            Dim itm As ListViewItem
            itm = New ListViewItem(arr)
            lstGenes.Items.Add(itm)

            ' Checked after each row; on an error, reading stops and the rows added so far are
            ' still shown.
            If Err.Number <> 0 Then
                pszErrorText = "H037-06 " & CStr(Err.Number) & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H037-06 " & pszSQL
                WriteDiagnostics()
                Exit While
            End If

        End While
        dr.Close()
        cn.Close()
        txtGenes.Text = CStr(pintH037Index)
        lstGenes.Visible = True
        If Err.Number <> 0 Then
            pszErrorText = "H037-09 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    ''' <summary>
    ''' Also fires when a selection is cleared, which leaves no selected item, so that case is
    ''' skipped.
    ''' </summary>
    Private Sub lstGenes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstGenes.SelectedIndexChanged
        On Error Resume Next
        If lstGenes.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Me.Hide()
        ' Both text fields are set before frmIMSH043 is shown; the gene is the first column of the
        ' selected row.
        frmIMSH043.txtReturn.Text = "H037"
        frmIMSH043.txtGene.Text = Trim(lstGenes.SelectedItems(0).SubItems(0).Text)
        frmIMSH043.Show()
        If Err.Number <> 0 Then
            pszErrorText = "H037-12 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        Me.Hide()
        frmIMSH000.Show()
    End Sub

    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
        Me.Hide()
        frmIMSH033.Show()
    End Sub
    ''' <summary>
    ''' Clicking the text box does the same as clicking its picture.
    ''' </summary>
    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        Call picMenu_Click(picMenu, New System.EventArgs())
    End Sub
    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
        Call picPrior_Click(picPrior, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' EndTheApp runs on every close; Cancel is read and written back unchanged.
    ''' </summary>
    Private Sub frmIMSH037_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim Cancel As Short = eventArgs.Cancel
        Call EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub
    Private Sub frmIMSH037_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        On Error Resume Next
        ' A right-click opens frmIMSH025, passing this form's name and caption.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H037-96 " & CStr(Err.Number) & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub

End Class
