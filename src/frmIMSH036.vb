' Lists the category codes of type SC and, when one is picked, fills a four-column grid of
' chromosome, region, gene and syndrome rows for it. Activation loads category descriptions into
' lstCategories and their codes into arrCodes at matching positions. Selecting a category maps the
' list index back to its code in pszH036CategoryCode and calls FillTheGrid. Each query opens the
' shared connection cn first and closes it afterwards. Errors are trapped with On Error Resume
' Next and logged through pszErrorText and WriteDiagnostics under "H036-nn" tags.
Option Strict Off
Option Explicit On
Public Class frmIMSH036
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Next free slot in arrCodes while categories load; it equals the row count when the load loop
	''' ends.
	''' </summary>
	Private pintH036Index As Integer
	Private pszH036CategoryCode As String
	''' <summary>
	''' Parallel to lstCategories.Items: element i holds the code for list item i, so the list must
	''' keep insertion order for the lookup to hold.
	''' </summary>
	Private arrCodes() As String
	
	Private Sub frmIMSH036_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Any failure while sizing the form falls through to the single Err check at the end.
		On Error Resume Next
		
		WindowState = System.Windows.Forms.FormWindowState.Normal
		Top = 0
		Left = 0
		Width = frmIMSH000.Width
		Height = frmIMSH000.Height
		Icon = frmIMSH000.Icon
		
		If Err.Number Then
			pszErrorText = "H036-00 " & CStr(Err.Number) & " " & Err.Description
			WriteDiagnostics()
		End If
		
	End Sub
	
	Private Sub frmIMSH036_Activated(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Me.Activated
		
		Dim oleDbCmd As System.Data.OleDb.OleDbCommand
		Dim oleDbDta As System.Data.OleDb.OleDbDataReader
		
		On Error Resume Next
		
		' Logged on every activation, not only the first, because the list is rebuilt each time.
		pszErrorText = "H036-01 activated at  " & Now
		WriteDiagnostics()
		
		WindowState = System.Windows.Forms.FormWindowState.Normal
		txtMessage.Text = ""
		BackColor = frmIMSH000.BackColor
		lblCategory.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lblGenes.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
		lstCategories.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		lstGenes.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtPrior.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtGenes.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
		txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
		' Clearing avoids duplicate entries on re-activation; arrCodes is rewritten from index 0,
		' and the ReDim at the first row shrinks it to one element, so no stale codes remain past
		' the new count.
		lstCategories.Items.Clear()
		
		Call OpenLocalDatabaseConnection()
		' Without a connection the category list stays empty.
		If (pszDatabaseStatus = "none") Then Exit Sub
		
		pszSQL = "SELECT ch_common_desc,cc_common_value "
		pszSQL = pszSQL & "FROM tblCommonCodes "
		pszSQL = pszSQL & "WHERE cc_language = ? "
		pszSQL = pszSQL & "AND cc_common_type = 'SC' "
		pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
		pszSQL = pszSQL & "ORDER BY ch_common_desc"
		oleDbCmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
		' OleDb binds the ? markers by position, so the parameter name is not used; a Nothing
		' language is sent as an empty string.
		oleDbCmd.Parameters.AddWithValue("@language", If(pszDefaultLanguage, ""))
		oleDbDta = oleDbCmd.ExecuteReader
		
		' With Resume Next, a failed ExecuteReader leaves the reader unset, so this check must
		' come before any Read.
		If Err.Number Then
			pszErrorText = "H036-03 " & CStr(Err.Number) & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H036-03 " & pszSQL
			WriteDiagnostics()
			cn.Close()
		Else
			
			pintH036Index = 0
			
			Do While oleDbDta.Read = True
				lstCategories.Items.Add(oleDbDta.Item(0).ToString)
				' The array grows by one per row; for the third row the index is 2, giving three
				' elements.
				ReDim Preserve arrCodes(pintH036Index)
				arrCodes(pintH036Index) = oleDbDta.Item(1).ToString
				
				If Err.Number Then
					pszErrorText = "H036-06 " & CStr(Err.Number) & " " & Err.Description
					WriteDiagnostics()
					txtMessage.Text = pszErrorText
					pszErrorText = "H036-06 " & pszSQL
					WriteDiagnostics()
					' Stops at the first failing row, so later categories are not listed.
					Exit Do
				End If
				
				pintH036Index = pintH036Index + 1
				
			Loop 
			oleDbDta.Close()
			cn.Close()
			
			If Err.Number Then
				pszErrorText = "H036-09 " & CStr(Err.Number) & " " & Err.Description
				WriteDiagnostics()
			End If
			
		End If
		
	End Sub
	Private Sub FillTheGrid()
		
		Dim oleDbCmd As System.Data.OleDb.OleDbCommand
		Dim oleDbDta As System.Data.OleDb.OleDbDataReader
		Dim ItemX(3) As String
		Dim itmX As System.Windows.Forms.ListViewItem
		Dim intLineX As Integer
		
		Dim prev_chromosome As Integer
		Dim prev_region As String
		Dim prev_gene As String
		
		
		lstGenes.Clear()
		txtGenes.Text = "0"
		
		On Error Resume Next
		' Clear also removes the columns, which is why all four are added again on every fill; the
		' list stays hidden until the rows are in.
		lstGenes.Visible = False
		lstGenes.Clear()
		
		lstGenes.Columns.Add("Chromosome", 120, System.Windows.Forms.HorizontalAlignment.Right)
		lstGenes.Columns.Add("Region", 90, System.Windows.Forms.HorizontalAlignment.Left)
		lstGenes.Columns.Add("Gene", 130, System.Windows.Forms.HorizontalAlignment.Left)
		lstGenes.Columns.Add("Syndrome", 400, System.Windows.Forms.HorizontalAlignment.Left)
		
		Call OpenLocalDatabaseConnection()
		If (pszDatabaseStatus = "none") Then Exit Sub
		
		pszSQL = "SELECT int_chromosome,ch_region_desc,ch_gene_desc, ch_syndrome_desc FROM tblSyndromes,tblSyndromeGenes "
		pszSQL = pszSQL & "WHERE tblSyndromes.ky_syndrome_id = tblSyndromeGenes.ky_syndrome_id AND cc_category = ? "
		pszSQL = pszSQL & "ORDER BY int_chromosome,ch_region_desc,ch_gene_desc"
		oleDbCmd = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
		oleDbCmd.Parameters.AddWithValue("@category", If(pszH036CategoryCode, ""))
		oleDbDta = oleDbCmd.ExecuteReader
		
		If Err.Number Then
			pszErrorText = "H036-12 " & CStr(Err.Number) & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H036-12 " & pszSQL
			WriteDiagnostics()
			cn.Close()
		Else
			
			' Starts at -1 so the first row's chromosome always compares greater.
			prev_chromosome = -1
			prev_region = ""
			prev_gene = ""
			
			Do While oleDbDta.Read = True
				
				If prev_chromosome > 21 Then pintH036Index = 0
				
				' The query sorts by chromosome, region and gene, so each row should be greater on
				' one of the three keys. Example: (7, "q1", "A") followed by (7, "q1", "A") passes
				' no test and is logged as a duplicate, but it is still added to the grid below.
				If CInt(oleDbDta.Item(0).ToString) > prev_chromosome Then
					prev_chromosome = CInt(oleDbDta.Item(0).ToString)
					prev_region = oleDbDta.Item(1).ToString
					prev_gene = oleDbDta.Item(2).ToString
				ElseIf oleDbDta.Item(1).ToString > prev_region Then 
					prev_region = oleDbDta.Item(1).ToString
					prev_gene = oleDbDta.Item(2).ToString
				ElseIf oleDbDta.Item(2).ToString > prev_gene Then 
					prev_gene = oleDbDta.Item(2).ToString
				Else
					pszErrorText = "H036-14 duplicate gene " & oleDbDta.Item(0).ToString & " " & oleDbDta.Item(1).ToString & " " & oleDbDta.Item(2).ToString & " " & oleDbDta.Item(3).ToString
					WriteDiagnostics()
				End If
				
				' Counts every row added, duplicates included; this count is shown in txtGenes.
				intLineX = intLineX + 1
				
				ItemX(0) = Trim(oleDbDta.Item(0).ToString)
				ItemX(1) = Trim(oleDbDta.Item(1).ToString)
				ItemX(2) = Trim(oleDbDta.Item(2).ToString)
				ItemX(3) = Trim(oleDbDta.Item(3).ToString)
				
				itmX = New System.Windows.Forms.ListViewItem(ItemX)
				lstGenes.Items.Add(itmX)
				
				If Err.Number Then
					pszErrorText = "H036-15 " & CStr(Err.Number) & " " & Err.Description
					WriteDiagnostics()
					txtMessage.Text = pszErrorText
					pszErrorText = "H036-15 " & pszSQL
					WriteDiagnostics()
					' Ends the fill at the first failing row, such as a chromosome value that CInt
					' cannot convert.
					Exit Do
				End If
				
			Loop 
			oleDbDta.Close()
			cn.Close()
			
			' Shows the rows added so far, even if the loop stopped early.
			txtGenes.Text = CStr(intLineX)
			lstGenes.Visible = True
			
			If Err.Number Then
				pszErrorText = "H036-18 " & CStr(Err.Number) & " " & Err.Description
				WriteDiagnostics()
			End If
			
		End If
		
	End Sub
	
	
	Private Sub lstCategories_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstCategories.SelectedIndexChanged
		
		On Error Resume Next
		
		' SelectedIndex is -1 when nothing is selected, for example after the list is cleared on
		' activation.
		If lstCategories.SelectedIndex < 0 Then Exit Sub
		pszH036CategoryCode = arrCodes(lstCategories.SelectedIndex)
		Call FillTheGrid()
		
		If Err.Number Then
			pszErrorText = "H036-21 " & CStr(Err.Number) & " " & Err.Description
			WriteDiagnostics()
		End If
		
	End Sub
	
	Private Sub frmIMSH036_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		' Whatever EndTheApp does, the Cancel value the form had on entry is put back.
		Dim Cancel As Boolean = eventArgs.Cancel
		Call EndTheApp()
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
		' Clicking the text does the same as clicking its picture.
		Call picMenu_Click(picMenu, New System.EventArgs())
	End Sub
	
	Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
		Call picPrior_Click(picPrior, New System.EventArgs())
	End Sub
	
	Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
		' The form is hidden rather than closed, so it can be shown again and the close handler
		' does not run.
		Hide()
		frmIMSH000.Show()
	End Sub
	
	Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
		Hide()
		frmIMSH033.Show()
	End Sub
	
	Private Sub frmIMSH036_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
		
		On Error Resume Next
		
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			' On a right-click, frmIMSH025 receives this form's name and caption in txtFrom.
			frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
			frmIMSH025.Show()
			If Err.Number Then
				pszErrorText = "H036-96 " & CStr(Err.Number) & " " & Err.Description
				WriteDiagnostics()
			End If
		End If
		
	End Sub
	
End Class
