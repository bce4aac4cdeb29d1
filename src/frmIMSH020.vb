' Presents a database maintenance screen that works through the shared OleDb connection cn. On
' every activation it lists the tables whose names start with "tbl" and shows the database file
' size, version and table count. Selecting a table shows its row count and the forms linked to it
' through tblFormsTables. The Indexes button logs the indexes of the "tbl" tables, the Document
' button writes every table's columns to DatabaseDocumentation.txt, and the Alter button runs the
' statement typed in txtText. FillTheTablesList sets pintH020Tables, which Activated and the
' documentation writer read afterwards; most handlers run under On Error Resume Next and report
' failures through pszErrorText and WriteDiagnostics with an H020 code.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.IO
Partial Public Class frmIMSH020
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Count of "tbl" tables found by the last successful FillTheTablesList run. It is reset to
	''' zero only after the connection opens, and it is shown in txtTotalTables and in the
	''' documentation header.
	''' </summary>
	Dim pintH020Tables As Integer
	''' <summary>
	''' These three fields are filled by txtAlter_Click after a statement runs: the entity type
	''' "DB", the database filename and the statement text.
	''' </summary>
	Dim pszH020EntityName As String
	Dim pszH020EntityType As String
	Dim pszH020EntityText As String

	''' <summary>
	''' Copies the size and icon of frmIMSH000 and pins this form to the top-left corner, so it sits
	''' exactly over the main screen. Any failure is shown in txtMessage with code H020-00.
	''' </summary>
	Private Sub frmIMSH020_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'
		' Purpose: This procedure establishes the form's position and
		'          dimensions when it is first loaded.
		'
		' 1.0 If an error trap
		'
		On Error Resume Next
		'
		' 2.0 Establish dimensions and position
		'
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Top = 0
		Me.Left = 0
		Me.Width = My.Forms.frmIMSH000.Width
		Me.Height = My.Forms.frmIMSH000.Height
		Me.Icon = My.Forms.frmIMSH000.Icon
		'
		' 9.0 Error trap
		'
		If Err.Number <> 0 Then
			pszErrorText = "H020-00 " & CStr(Err.Number) & " " & Err.Description
			Call WriteDiagnostics()
			txtMessage.Text = pszErrorText
		End If
	End Sub

	''' <summary>
	''' Runs on every activation, not only the first. Each return to this screen therefore reapplies
	''' the colours, empties txtText and any statement typed there, and rebuilds the table list and
	''' counts.
	''' </summary>
	Private Sub frmIMSH020_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated
		'
		' Purpose: This procedure populates the form when it is initialized.
		'
        On Error Resume Next
        '
        '
        Me.WindowState = FormWindowState.Normal
        txtMessage.Text = ""
        Me.BackColor = My.Forms.frmIMSH000.BackColor
        ' Logs the activation time, so each visit leaves a line in the diagnostics.
        pszErrorText = "H020-01 activated at  " & Now()
        Call WriteDiagnostics()
        '
        ' 1.0 Initialize the screen color
        '
        txtFilename.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        ' Display-only boxes get the shared disabled colour, clickable text boxes and lists get
        ' the enabled colour, and labels get the label colour, all built from the global RGB
        ' settings.
        txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtRows.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtSpace.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtTotalTables.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtVersion.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtVersionDate.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        '
        txtDocument.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtUpdate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtAlter.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtIndexes.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtText.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstForms.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstTables.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        '
        lblFilename.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblForms.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblRows.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblSpace.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblSQL.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblTables.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblTotalTables.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblVersion.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblVersionDate.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        '
        ' 2.0 Fill the list of tables
        '
        FillTheTablesList()
        '
        ' x.0 Display the database size
        '
        txtText.Text = ""
        ' FillTheTablesList has already run at this point, so pintH020Tables is current when it is
        ' shown below. If this file is absent, H020-03 is logged and the size, version and table
        ' count boxes keep whatever they showed before.
        txtFilename.Text = VB.Trim(pszFilePath & "\Erodios.mdb")
        If My.Computer.FileSystem.FileExists(txtFilename.Text) Then
            '
            '
        Else
            '
            ' File does not exist - It should
            '
            pszErrorText = "H020-03 local database file not found " & txtFilename.Text()
            Call WriteDiagnostics()
            Err.Clear()
            Exit Sub
        End If
        ' Shows the file length in bytes with no decimals and with digit grouping; for example,
        ' 1234567 bytes is shown as 1,234,567.
        txtSpace.Text = FormatNumber(My.Computer.FileSystem.GetFileInfo(txtFilename.Text).Length, 0)
        '
        ' 3.0 Display the database version information
        '
        txtVersion.Text = pszDatabaseVersion
        ' Option Strict Off lets pszDatabaseDate, a string, convert implicitly to a Date. Both the
        ' short date and the short time are shown, separated by a space.
        txtVersionDate.Text = FormatDateTime(pszDatabaseDate, DateFormat.ShortDate) & " " & FormatDateTime(pszDatabaseDate, DateFormat.ShortTime)

        '
        ' 4.0 Display the total number of tables
        '
        txtTotalTables.Text = CStr(pintH020Tables)

        '
        ' 9.0 Error trap
        '
        If Err.Number <> 0 Then
            ' Under Resume Next, any failure earlier in this handler that was not cleared is
            ' reported here as H020-06.
            pszErrorText = "H020-06 " & CStr(Err.Number) & " " & Err.Description
            Call WriteDiagnostics()
            Err.Clear()
        End If
    End Sub

	''' <summary>
	''' Opens cn, reads the schema list of tables, adds every name that starts with "tbl" to
	''' lstTables, counts them in pintH020Tables and logs the longest name length. It closes cn
	''' before returning.
	''' </summary>
	Private Sub FillTheTablesList()
		Dim pszFilename As String
		Dim pszTableName As String
		' Purpose:  This procedure fills the list of tables in the database
		'
		' Pre-requisites:  None
		'
		' 1.0 Establish an error trap
		'
		On Error Resume Next
		'
		'
		' 2.0 Is the local database available?
		'
		lstTables.Enabled = True
		' Clearing first stops the list from growing duplicates each time the form is activated.
		lstTables.Items.Clear()
		pszFilename = pszFilePath & "\" & pszDatabaseFilename
		' A missing file leaves the list empty but keeps the previous pintH020Tables, because the
		' counter is reset only after the open succeeds.
		If My.Computer.FileSystem.FileExists(pszFilename) Then
			'
			'
		Else
			'
			' File does not exist - It should
			'
			pszErrorText = "H020-09 local database file not found " & pszFilename
			txtMessage.Text = pszErrorText
			Call WriteDiagnostics()
			Err.Clear()
			Exit Sub
		End If
		'
		' 3.0 Open the database
		'
		cn.Open()
		' If the open fails, the handler reports H020-12, clears the error and leaves before any
		' counting.
		If Err.Number <> 0 Then
			pszErrorText = "H020-12 " & CStr(Err.Number) & " " & Err.Description
			Call WriteDiagnostics()
			txtMessage.Text = pszErrorText
			Err.Clear()
			Exit Sub
		End If
		'
		'  4.0 Count the tables
		'
		Dim intTableLength As Integer = 0
        pintH020Tables = 0
        Dim schemaTable As DataTable

        ' The fourth restriction is the table type, so only objects of type TABLE come back, not
        ' views or system tables. Table name, catalog and schema are not filtered.
        schemaTable = cn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New [Object]() {Nothing, Nothing, Nothing, "TABLE"})

        For i As Integer = 0 To schemaTable.Rows.Count - 1
            pszTableName = schemaTable.Rows(i)("TABLE_NAME").ToString()
            ' The prefix test compares text, so "tblForms" is listed and counted while "Customers"
            ' is skipped. Under the default binary comparison, "TBLForms" is also skipped.
            If VB.Left(pszTableName, 3) = "tbl" Then
                lstTables.Items.Add(pszTableName)
                pintH020Tables = pintH020Tables + 1
                '
                ' Store the maximum length of a table name
                '
                If (VB.Len(VB.Trim(pszTableName)) > intTableLength) Then
                    intTableLength = VB.Len(VB.Trim(pszTableName))
                End If
            End If
            ' An error inside the loop stops the listing. Tables already added stay in the list
            ' and stay in the count.
            If (Err.Number <> 0) Then
                pszErrorText = "H020-15 " & CStr(Err.Number) & " " & Err.Description
                Call WriteDiagnostics()
                txtMessage.Text = pszErrorText
                Exit For
            End If
        Next
		'
		' 99.0 Close the database connectuon
		'
		cn.Close()
		' The maximum length is logged as H020-16 only when the whole fill ran without an error.
		If Err.Number = 0 Then
			pszErrorText = "H020-16 Maximum table name length = " & CStr(intTableLength)
			Call WriteDiagnostics()
		End If
	End Sub
	
	''' <summary>
	''' Shows the row count of the selected table in txtRows and fills lstForms with the forms
	''' linked to it. Both queries share one connection, which is opened through
	''' OpenLocalDatabaseConnection and closed before leaving.
	''' </summary>
	Private Sub lstTables_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTables.SelectedIndexChanged
		Dim selectedTable As String
		'
		' Purpose: This procedure responds when the user selects a table from the list.
		'
		' 1.0 Establish an error trap
		'
		On Error Resume Next
		'
		' 2.0 Prepare for database processing
		'
		If lstTables.SelectedIndex < 0 Then
			Exit Sub
		End If
		' SelectedItem is an Object; Option Strict Off lets it pass to Trim through late binding.
		selectedTable = VB.Trim(lstTables.SelectedItem)
        Call OpenLocalDatabaseConnection()
        ' Processing stops when pszDatabaseStatus reads "none" after the open attempt.
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        '
        ' 3.0 Get the row count
        '
        pszSQL = "SELECT COUNT(*) AS intCount FROM [" & selectedTable & "]"
        Dim dr As OleDbDataReader
        ' The table name is wrapped in square brackets so that names with spaces still form valid
        ' SQL. A table name cannot be passed as a query parameter.
        Dim cm As New OleDbCommand(pszSQL, cn)
        dr = cm.ExecuteReader
        ' On failure, both the error and the failing SQL are logged under H020-17, and the
        ' connection is closed before leaving.
        If (Err.Number <> 0) Then
            pszErrorText = "H020-17 " & CStr(Err.Number) & " " & Err.Description
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H020-17 " & pszSQL
            Call WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        '
        ' Read the row count
        '
        If dr.HasRows Then
            dr.Read()
            ' The single count is grouped with no decimals; for example, 12345 rows is shown as
            ' 12,345. A reader with no rows shows "0".
            txtRows.Text = FormatNumber(CInt(dr.Item(0).ToString), 0)
        Else
            txtRows.Text = "0"
        End If
        ' The reader must be closed before cm2 runs on the same connection, because a connection
        ' allows only one open reader at a time.
        dr.Close()
        '
        ' 4.0 Which forms use this table?
        '
        pszSQL = "SELECT tblForms.ch_form_number as szFormNumber,ch_form_description "
        pszSQL = pszSQL & "FROM tblFormsTables,tblForms "
        pszSQL = pszSQL & "WHERE ch_table_name = ? "
        pszSQL = pszSQL & "AND tblFormsTables.ch_form_number = tblForms.ch_form_number "
        pszSQL = pszSQL & "ORDER BY tblForms.ch_form_number"
        Dim cm2 As New OleDbCommand(pszSQL, cn)
        ' OleDb binds ? placeholders by position, so the name given here only labels the value.
        cm2.Parameters.AddWithValue("ch_table_name", selectedTable)
        dr = cm2.ExecuteReader
        If (Err.Number <> 0) Then
            pszErrorText = "H020-18 " & CStr(Err.Number) & " " & Err.Description
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H020-18 " & pszSQL
            Call WriteDiagnostics()
            cn.Close()
            Exit Sub
        Else
            ' The forms list is cleared only after the query succeeds. If the query fails, the
            ' list keeps the forms shown for the previously selected table.
            lstForms.Items.Clear()
            Do While dr.Read
                ' Each item is the form number and its description separated by a space; for
                ' example, a row 100, Invoices becomes "100 Invoices".
                lstForms.Items.Add(CStr(dr.Item(0).ToString) & " " & CStr(dr.Item(1).ToString))
            Loop
            dr.Close()
            cn.Close()
            If (Err.Number <> 0) Then
                pszErrorText = "H020-19 " & CStr(Err.Number) & " " & Err.Description
                Call WriteDiagnostics()
            End If
        End If
    End Sub
	
	''' <summary>
	''' Runs the text in txtText as a single non-query command against the local database and
	''' reports success as H020-27 or failure as H020-24. It then records the statement in the
	''' form-level entity fields.
	''' </summary>
	Private Sub txtAlter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAlter.Click
		Dim cm As OleDbCommand
		'
        ' Purpose: This procedure opens the local database and attempts to alter a table.
        '          It's purpose is to facilitate changes to database tables.
        '
        On Error Resume Next
        '
        ' 1.0 Open the database
        '
        Call OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        ' The statement is taken exactly as typed, trimmed, so any command the provider accepts
        ' will run, not only ALTER.
        pszSQL = VB.Trim(txtText.Text)
        ' Blank or all-space text is rejected before a command is built. The connection opened
        ' just above is closed on this path too.
        If VB.Len(VB.Trim(pszSQL)) < 1 Then
            pszErrorText = "H020-23 SQL cannot be blank for an ALTER"
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
            cn.Close()
            Exit Sub
        End If
        '
        ' 2.0 Perform the alter
        '
        cm = New OleDbCommand(pszSQL, cn)
        cm.ExecuteNonQuery()
        ' On failure, the error and the statement are logged as two separate diagnostics lines.
        If (Err.Number <> 0) Then
            pszErrorText = "H020-24 " & CStr(Err.Number) & " " & Err.Description
            Call WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H020-24 " & pszSQL
            Call WriteDiagnostics()
        Else
            txtMessage.Text = "H020-27 Table alter successful"
        End If
        '
        ' 99.0 Close the database connection
        '
        cn.Close()
		'
		' 3.0 Log the alter
		'
		pszH020EntityType = "DB"
		' These fields are set whether the command succeeded or failed.
		pszH020EntityName = pszDatabaseFilename
		pszH020EntityText = VB.Trim(txtText.Text)
		'
		' 9.0 Error trap
		'
		If Err.Number <> 0 Then
			pszErrorText = "H020-30 " & CStr(Err.Number) & " " & Err.Description
			Call WriteDiagnostics()
		End If
	End Sub
	
	''' <summary>
	''' Opens cn and logs one H020-36 line for each index row that belongs to a "tbl" table. The
	''' screen shows only the completion message or the first error.
	''' </summary>
	Private Sub txtIndexes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtIndexes.Click
        Dim pszTableName As String
        Dim pszIndexName As String
		'
		' Purpose: This procedure opens the database and lists all indexes.
		' Pre-requisites: None.
		'
		' 1.0 Open the database
		'
		On Error Resume Next
		' This handler opens cn directly rather than through OpenLocalDatabaseConnection.
		cn.Open()
		If Err.Number <> 0 Then
			pszErrorText = "H020-33 " & CStr(Err.Number) & " " & Err.Description
			Call WriteDiagnostics()
			txtMessage.Text = pszErrorText
			Err.Clear()
			Exit Sub
		End If
		'
		' 2.0 Obtain a list of indexes
		'
        Dim dt1 As DataTable
        ' New Object(2) {} is a three-element array of Nothing, so no restriction applies and
        ' every index in the database comes back. The prefix test below narrows the output; for
        ' example, tblForms with two indexes yields two lines.
        dt1 = cn.GetOleDbSchemaTable(OleDbSchemaGuid.Indexes, New Object(2) {})

        For i As Integer = 0 To dt1.Rows.Count - 1
            pszTableName = dt1.Rows(i)("TABLE_NAME").ToString()
            If VB.Left(pszTableName, 3) = "tbl" Then
                pszIndexName = dt1.Rows(i)("INDEX_NAME").ToString()
                pszErrorText = "H020-36 " & pszTableName & " " & pszIndexName
                Call WriteDiagnostics()
            End If
            If (Err.Number <> 0) Then
                pszErrorText = "H020-39 " & CStr(Err.Number) & " " & Err.Description
                Call WriteDiagnostics()
                txtMessage.Text = pszErrorText
                Exit For
            End If
        Next
		'
		' 99.0 Close the schema table and the connection
		'
		cn.Close()
		' Completion is reported only when no error is still set after the loop and the close.
		If Err.Number = 0 Then
			pszErrorText = "H020-42 Index processing complete"
			Call WriteDiagnostics()
			txtMessage.Text = pszErrorText
		End If
	End Sub
	
	''' <summary>
	''' Writes a header, then every table of type TABLE with one indented line per column giving its
	''' name and a type description, into DatabaseDocumentation.txt under pszFilePath.
	''' </summary>
	Private Sub picDocument_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picDocument.Click
		Dim sr As StreamWriter
		Dim schemaTable As DataTable
		Dim schemaColumn As DataTable
		Dim i As Integer
		Dim pszDocumentFilename As String
		Dim pszTableName As String
		Dim pszColumnName As String
		Dim intColumnType As Integer
		'
		' Purpose: This procedure documents the tables and columns
		' Pre-requsites: None.
		'
		' 1.0 Establish an error trap
		'
		On Error Resume Next
		'
		' 2.0 Announce processing
		'
		pszDocumentFilename = pszFilePath & "\DatabaseDocumentation.txt"
        ' FileMode.Create empties an existing file or creates a missing one. A denied open is
        ' reported as H020-45.
        fs = New FileStream(pszDocumentFilename, FileMode.Create, FileAccess.Write)
        If (Err.Number <> 0) Then
            pszErrorText = "H020-45 This user is not authorized to open " & pszDocumentFilename & " for writing " & CStr(Err.Number) & " " & Err.Description
            txtMessage.Text = pszErrorText
            Call WriteDiagnostics()
            Exit Sub
        End If
        ' The writer wraps the global stream fs, and closing the writer later also flushes and
        ' closes that stream.
        sr = New StreamWriter(fs)
        If (Err.Number <> 0) Then
            pszErrorText = "H020-48 " & CStr(Err.Number) & " " & Err.Description
            txtMessage.Text = pszErrorText
            Call WriteDiagnostics()
            Exit Sub
        End If
        '
        ' 4.0 Write the details
        '
        sr.WriteLine("DATABASE DOCUMENTATION")
        sr.WriteLine("======================")
        sr.WriteLine(pszFilePath & "\" & pszDatabaseFilename & " version = " & pszDatabaseVersion)
        sr.WriteLine("written to " & pszDocumentFilename)
        sr.WriteLine(Now())
        sr.WriteLine("Computer = " & pszComputerName & " User = " & pszLoggedUser)
        sr.WriteLine("HERON application version = " & pszVersion)
        ' The header count comes from the last FillTheTablesList run, which counts only "tbl"
        ' tables. The loop below lists every table, so the two figures can differ.
        sr.WriteLine("Total database tables = " & pintH020Tables)
        sr.WriteLine("----------------------")
        '
        ' 5.0 Open the database
        '
        cn.Open()
        ' On an open failure the writer is closed, so the header already written is flushed to the
        ' file.
        If (Err.Number <> 0) Then
            pszErrorText = "H020-51 " & CStr(Err.Number) & " " & Err.Description
            txtMessage.Text = pszErrorText
            Call WriteDiagnostics()
            Err.Clear()
            sr.Close()
            Exit Sub
        End If
        '
        ' 6.0 Read the tables
        '
        schemaTable = cn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New [Object]() {Nothing, Nothing, Nothing, "TABLE"})
        ' Unlike the on-screen list, this loop applies no "tbl" prefix filter.
        For i = 0 To schemaTable.Rows.Count - 1
            pszTableName = schemaTable.Rows(i)("TABLE_NAME").ToString()
            sr.WriteLine("    " & pszTableName)
            '
            ' 6.1 Read the schema for each table
            '
            If (Err.Number <> 0) Then
                pszErrorText = "H020-54 " & CStr(Err.Number) & " " & Err.Description
                txtMessage.Text = pszErrorText
                Call WriteDiagnostics()
                Err.Clear()
                Exit For
            Else
                ' The third restriction is the table name, so only that table's columns are
                ' returned.
                schemaColumn = cn.GetOleDbSchemaTable(OleDbSchemaGuid.Columns, New [Object]() {Nothing, Nothing, pszTableName, Nothing})

                For j As Integer = 0 To schemaColumn.Rows.Count - 1
                    pszColumnName = schemaColumn.Rows(j)("COLUMN_NAME").ToString()
                    ' DATA_TYPE is read as text and converted to an integer so that it can select
                    ' a description below.
                    intColumnType = CInt(schemaColumn.Rows(j)("DATA_TYPE").ToString)
                    ' Codes 2 and 17 are both written as Integer, and codes 4 and 131 both as
                    ' Decimal with precision and scale. For example, code 130 with length 50 gives
                    ' "colA Character; Max length = 50".
                    Select Case intColumnType
                        Case 2
                            pszColumnName = pszColumnName & " Integer"
                        Case 3
                            pszColumnName = pszColumnName & " Long integer"
                        Case 4
                            pszColumnName = pszColumnName & " Decimal; Precision = " & schemaColumn.Rows(j)("NUMERIC_PRECISION").ToString
                            pszColumnName = pszColumnName & "; Scale = " & schemaColumn.Rows(j)("NUMERIC_SCALE").ToString
                        Case 7
                            pszColumnName = pszColumnName & " Datetime"
                        Case 17
                            pszColumnName = pszColumnName & " Integer"
                        Case 130
                            pszColumnName = pszColumnName & " Character; Max length = " & schemaColumn.Rows(j)("CHARACTER_MAXIMUM_LENGTH").ToString
                        Case 131
                            pszColumnName = pszColumnName & " Decimal; Precision = " & schemaColumn.Rows(j)("NUMERIC_PRECISION").ToString
                            pszColumnName = pszColumnName & "; Scale = " & schemaColumn.Rows(j)("NUMERIC_SCALE").ToString
                        Case Else
                            ' An unlisted code is appended after three asterisks and also logged
                            ' as H020-57. For example, colA with code 99 becomes "colA***99".
                            pszColumnName = pszColumnName & "***" & CStr(intColumnType)
                            pszErrorText = "H020-57 " & pszColumnName
                            Call WriteDiagnostics()
                            ' Exit For here leaves only the column loop. The table separator is
                            ' still written and the next table is processed.
                            If (Err.Number <> 0) Then
                                pszErrorText = "H020-60 " & CStr(Err.Number) & " " & Err.Description
                                Call WriteDiagnostics()
                                txtMessage.Text = pszErrorText
                                Err.Clear()
                                Exit For
                            End If
                    End Select
                    '
                    ' 6.2 List the type details
                    '
                    sr.WriteLine("        " & pszColumnName)
                Next
            End If
            sr.WriteLine("----------------------")
        Next
        ' Closing the writer flushes all buffered lines to the file before the completion message.
        sr.Close()
        cn.Close()
        pszErrorText = "H020-63 Database Documentation complete "
        txtMessage.Text = pszErrorText
        Call WriteDiagnostics()
    End Sub

    ''' <summary>
    ''' Hides this form rather than closing it, so its state is kept while frmIMSH000 is shown
    ''' again.
    ''' </summary>
    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
		Me.Hide()
		My.Forms.frmIMSH000.Show()
	End Sub
	
	''' <summary>
	''' Returns to frmIMSH008, hiding this form so it can be shown again later.
	''' </summary>
	Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
		On Error Resume Next
		Me.Hide()
		My.Forms.frmIMSH008.Show()
	End Sub
	
	''' <summary>
	''' Reuses the picture handler so that both controls behave the same way.
	''' </summary>
	Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
		On Error Resume Next
		Call picPrior_Click(picPrior, New System.EventArgs())
	End Sub
	
	''' <summary>
	''' Calls EndTheApp whenever this form is closing.
	''' </summary>
	Private Sub frmIMSH020_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		' The flag is stored as a Short and converted back, which gives the same Boolean value
		' that the event arrived with.
		Dim Cancel As Short = eventArgs.Cancel
		Call EndTheApp()
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Delegates to the picture handler, so both controls produce the same document.
	''' </summary>
	Private Sub txtDocument_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDocument.Click
		Call picDocument_Click(picDocument, New System.EventArgs())
	End Sub
	
	''' <summary>
	''' Delegates to the picture handler, so both controls return to the menu in the same way.
	''' </summary>
	Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
		Call picMenu_Click(picMenu, New System.EventArgs())
	End Sub

	''' <summary>
	''' On a right click, passes this form's name and caption to frmIMSH025 through its txtFrom box
	''' and shows that form. Other mouse buttons do nothing.
	''' </summary>
	Private Sub frmIMSH020_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        '
        ' 1.0 Establish an error trap
        '
        On Error Resume Next
        '
        ' 2.0 Handle the right mouse click
        '
        If e.Button = Windows.Forms.MouseButtons.Right Then
            My.Forms.frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            My.Forms.frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H020-96 " & CStr(Err.Number) & " " & Err.Description
                Call WriteDiagnostics()
            End If
        End If
    End Sub
End Class
