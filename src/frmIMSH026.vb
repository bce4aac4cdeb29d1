' Lists every form recorded in tblForms with its description, line count and a closing TOTAL row,
' and can rebuild that table by scanning the .vb source files in the forms source folder.
' Activated recolors the controls and calls FillTheGrid; Refresh empties tblForms, reads each
' non-designer file, updates or inserts a row per form, then refills the grid; Load copies a
' fixed-width text file into tblFormsCommonCodes. The routines share the variables cn, fs, pszSQL
' and pszErrorText, and each opens the connection through OpenLocalDatabaseConnection and closes
' cn itself. Errors are trapped by On Error Resume Next, checked through Err.Number after key
' steps and logged by WriteDiagnostics under H026 codes.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.IO
Imports Microsoft.VisualBasic

Public Class frmIMSH026

    ''' <summary>
    ''' Used as scratch storage rather than as a loop counter: it holds the InStr position while
    ''' file names and lines are scanned, and the row count from each ExecuteNonQuery, which the
    ''' insert test in the refresh depends on.
    ''' </summary>
    Private pintH026Index As Integer              'as a cursor for loops

    ''' <summary>
    ''' Puts the form at the top-left corner with the size and icon of frmIMSH000, so moving between
    ''' the program's forms keeps the same window geometry.
    ''' </summary>
    Private Sub frmIMSH026_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        On Error Resume Next

        WindowState = System.Windows.Forms.FormWindowState.Normal
        Top = 0
        Left = 0

        Width = frmIMSH000.Width
        Height = frmIMSH000.Height

        Icon = frmIMSH000.Icon

        If Err.Number <> 0 Then
            pszErrorText = "H026-00 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Runs each time the form gains focus, including when another form shows it again, so the grid
    ''' is read from the database on every activation and not only once.
    ''' </summary>
    Private Sub frmIMSH026_Activated(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Activated
        On Error Resume Next

        WindowState = System.Windows.Forms.FormWindowState.Normal

        pszErrorText = "H026-01 activated at  " & Now()
        WriteDiagnostics()

        txtMessage.Text = ""

        '   form  Color
        BackColor = frmIMSH000.BackColor

        '  enabled buttons
        txtPrior.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtCodes.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtRefresh.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        '  disabled buttons
        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        lstValues.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        ' FillTheGrid opens and closes its own connection and clears txtMessage, so any error it
        ' hits is the one left on screen.
        FillTheGrid()

        If Err.Number <> 0 Then
            pszErrorText = "H026-03 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    ''' <summary>
    ''' Hiding instead of closing keeps this form loaded and avoids the Closing handler, which calls
    ''' EndTheApp.
    ''' </summary>
    Private Sub picCodes_Click(eventSender As Object, eventArgs As EventArgs) Handles picCodes.Click

        Hide()
        frmIMSH027.Show()

    End Sub
    Private Sub picMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles picMenu.Click

        Hide()
        frmIMSH000.Show()

    End Sub
    Private Sub picPrior_Click(eventSender As Object, eventArgs As EventArgs) Handles picPrior.Click
        Hide()
        frmIMSH008.Show()

    End Sub

    ''' <summary>
    ''' Rebuilds tblForms from the source files, then redisplays it. A failure partway leaves the
    ''' table holding only the files processed before the failure, because all rows are deleted
    ''' first.
    ''' </summary>
    Private Sub picRefresh_Click(eventSender As Object, eventArgs As EventArgs) Handles picRefresh.Click
        On Error Resume Next

        Dim fi As FileInfo
        Dim di As DirectoryInfo
        Dim szFullFileName, szFileName, szFormNumber As String
        Dim sr As StreamReader
        Dim liFormLines As Long
        Dim lszSearch, lszDescription As String
        Dim lintLen As Integer

        txtMessage.Text = ""

        OpenLocalDatabaseConnection()
        ' With no connection the routine quits without any message on the form.
        If (pszDatabaseStatus = "none") Then
            Exit Sub
        End If


        Dim lszPath As String
        lszPath = IO.Path.Combine(pszFilePath, My.Settings.FormsSourceFolder)
        di = New IO.DirectoryInfo(lszPath)
        If (di.Exists = True) Then          '   exists - go on
        Else
            pszErrorText = "H026-06 directory " & lszPath & " does not exist"
            WriteDiagnostics()

            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        ' The table is emptied first, so after a successful delete the UPDATE below normally
        ' matches no row and each file ends up on the INSERT path with a freshly cleaned
        ' description.
        pszSQL = "DELETE FROM tblForms "
        Dim lcmdDelete As New OleDbCommand(pszSQL, cn)
        pintH026Index = lcmdDelete.ExecuteNonQuery()

        If (Err.Number <> 0) Then

            pszErrorText = "H026-09 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()

            txtMessage.Text = pszErrorText

            pszErrorText = "H026-09 " & pszSQL
            WriteDiagnostics()

            cn.Close()
            Exit Sub
        End If

        For Each fi In di.GetFiles("*.vb")
            szFileName = fi.Name

            ' InStr is case-sensitive by default; searching for "esigner" skips names such as
            ' "frmX.Designer.vb" and "frmX.designer.vb".
            pintH026Index = InStr(szFileName, "esigner")
            If (pintH026Index = 0) Then
            Else        '   skip designer files
                Continue For
            End If

            ' Drops the ".vb" extension: "frmIMSH026.vb" has length 13, Left takes 10 characters
            ' giving "frmIMSH026", and the search marker becomes "' frmIMSH026 - ".
            lintLen = Len(szFileName)
            szFormNumber = Strings.Left(szFileName, lintLen - 3)
            lszSearch = "' " & szFormNumber & " - "

            szFullFileName = fi.FullName

            ' fs is the shared stream variable. On an open failure the connection is closed and
            ' the remaining files are not processed.
            fs = New FileStream(szFullFileName, FileMode.Open, FileAccess.Read)
            If (Err.Number <> 0) Then
                pszErrorText = "H026-12 " & CStr(Err.Number) & " " & Err.Description
                WriteDiagnostics()

                txtMessage.Text = pszErrorText
                cn.Close()
                Exit Sub
            End If

            sr = New StreamReader(fs)
            If (Err.Number <> 0) Then
                pszErrorText = "H026-15 " & CStr(Err.Number) & " " & Err.Description
                WriteDiagnostics()

                txtMessage.Text = pszErrorText
                fs.Close()
                cn.Close()
                Exit Sub
            End If

            ' Every line is counted, blank ones included; "unknown" remains the description when
            ' no line holds the marker.
            liFormLines = 0
            lszDescription = "unknown"

            Dim lszLine As String
            While (sr.EndOfStream = False)
                lszLine = Trim(sr.ReadLine())

                liFormLines = liFormLines + 1

                ' InStr returns a 1-based position. For "' frmIMSH026 - Forms list" the marker is
                ' found at 1 with length 15, so Mid starts at 16 and yields "Forms list".
                pintH026Index = InStr(lszLine, lszSearch)
                If (pintH026Index > 0) Then
                    ' The description starts just after the search marker. A later
                    ' matching line overwrites an earlier description.
                    lszDescription = Mid(lszLine, pintH026Index + Len(lszSearch))
                End If

                ' A read error ends only this file's loop; execution still reaches the UPDATE, so
                ' the partial line count is stored. The message it sets also suppresses the
                ' completion message at the end.
                If (Err.Number <> 0) Then
                    pszErrorText = "H026-18 " & CStr(Err.Number) & " " & Err.Description
                    WriteDiagnostics()

                    txtMessage.Text = pszErrorText
                    Exit While
                End If
            End While

            sr.Close()

            ' The line count is concatenated into the SQL while the form number goes through a
            ' parameter; OleDb binds ? placeholders by position, so the parameter names are only
            ' labels.
            pszSQL = "UPDATE tblForms SET int_lines = " & CStr(liFormLines) & " "
            pszSQL = pszSQL & "WHERE ch_form_number = ? "

            Dim lcmd As New OleDbCommand(pszSQL, cn)
            lcmd.Parameters.AddWithValue("@FormNumber", szFormNumber)

            pintH026Index = lcmd.ExecuteNonQuery()
            ' Stops processing the remaining files; control still reaches the connection close and
            ' the grid refill below.
            If (Err.Number <> 0) Then

                pszErrorText = "H026-21 " & CStr(Err.Number) & " " & Err.Description
                WriteDiagnostics()

                txtMessage.Text = pszErrorText

                pszErrorText = "H026-21 " & pszSQL
                WriteDiagnostics()

                Exit For
            End If

            ' Zero affected rows means the form has no row yet. The description is cleaned through
            ' the shared pszCleanString and uppercased only on this path.
            If (pintH026Index = 0) Then         '   no update - insert
                pszCleanString = Trim(lszDescription)
                CleanTheString()
                lszDescription = UCase(pszCleanString)

                pszSQL = "INSERT INTO tblForms(ch_form_number,ch_form_description,int_lines) "
                pszSQL = pszSQL & "VALUES (?,?,"
                pszSQL = pszSQL & CStr(liFormLines) & ")"

                Dim lcmdInsert As New OleDbCommand(pszSQL, cn)
                lcmdInsert.Parameters.AddWithValue("@FormNumber", szFormNumber)
                lcmdInsert.Parameters.AddWithValue("@FormDescription", lszDescription)
                pintH026Index = lcmdInsert.ExecuteNonQuery()

                If (Err.Number <> 0) Then

                    pszErrorText = "H026-24 " & CStr(Err.Number) & " " & Err.Description
                    WriteDiagnostics()

                    txtMessage.Text = pszErrorText

                    pszErrorText = "H026-24 " & pszSQL
                    WriteDiagnostics()

                    Exit For
                End If

                pszErrorText = "H026-27 form " & szFormNumber & " added"
                WriteDiagnostics()
            End If
        Next fi

        ' FillTheGrid clears txtMessage, so the message is captured first: an earlier error text,
        ' or the completion notice when there was none, is put back after the refill unless
        ' FillTheGrid shows its own error.
        Dim lszRefreshMessage As String = txtMessage.Text
        If (lszRefreshMessage = "") Then
            pszErrorText = "H026-30 forms line count refresh complete"
            WriteDiagnostics()

            lszRefreshMessage = pszErrorText
        End If

        cn.Close()

        FillTheGrid()

        If (txtMessage.Text = "") Then
            txtMessage.Text = lszRefreshMessage
        End If

    End Sub

    ''' <summary>
    ''' Clicking the text box does the same as clicking its picture.
    ''' </summary>
    Private Sub txtCodes_Click(eventSender As Object, eventArgs As EventArgs) Handles txtCodes.Click
        picCodes_Click(picCodes, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Reads Misc\FormCommonCodes.txt one trimmed line at a time: characters 1 to 10 are taken as
    ''' the form number and characters 12 to 13 as the type, with character 11 skipped. Nothing is
    ''' deleted beforehand, so a repeated load sends the same inserts again.
    ''' </summary>
    Private Sub txtLoad_Click(eventSender As Object, eventArgs As EventArgs) Handles txtLoad.Click
        On Error Resume Next

        Dim lszFileName, lszLine, lszRecord, lszType As String
        Dim lintNumberRecords As Integer
        Dim sr As StreamReader   '            For reading from file

        txtMessage.Text = ""

        lszFileName = pszFilePath & "\Misc\" & "FormCommonCodes.txt"

        If My.Computer.FileSystem.FileExists(lszFileName) Then          '   good
        Else
            pszErrorText = "H026-33 File not found " & lszFileName
            WriteDiagnostics()

            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        fs = New FileStream(lszFileName, FileMode.Open, FileAccess.Read)        '   open for reading
        If (Err.Number <> 0) Then
            pszErrorText = "H026-36 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()

            txtMessage.Text = pszErrorText
        Else                    '  fs open - read it
            sr = New StreamReader(fs)        '         for reading records from file
            If (Err.Number <> 0) Then
                pszErrorText = "H026-39 " & CStr(Err.Number) & " " & Err.Description
                WriteDiagnostics()

                txtMessage.Text = pszErrorText
                fs.Close()
            Else                    '   sr is open --- read from it

                ' The connection is opened only after the file is known to be readable; without it
                ' the reader is closed and the routine quits with no message.
                OpenLocalDatabaseConnection()
                If (pszDatabaseStatus = "none") Then
                    sr.Close()
                    Exit Sub
                End If

                lintNumberRecords = 0

                While (sr.EndOfStream = False)
                    lszLine = Trim(sr.ReadLine())

                    ' The count is raised before the insert, so it includes a line whose insert
                    ' fails. A short or blank line gives empty strings from Mid$ and is still
                    ' inserted.
                    lintNumberRecords = lintNumberRecords + 1
                    lszRecord = Mid$(lszLine, 1, 10)
                    lszType = Mid$(lszLine, 12, 2)

                    pszSQL = "INSERT INTO tblFormsCommonCodes(ch_form_number,cc_common_type) "
                    pszSQL = pszSQL & "VALUES (?,?)"

                    Dim lcmd As New OleDbCommand(pszSQL, cn)
                    lcmd.Parameters.AddWithValue("@FormNumber", lszRecord)
                    lcmd.Parameters.AddWithValue("@CommonType", lszType)
                    pintH026Index = lcmd.ExecuteNonQuery()

                    If (Err.Number <> 0) Then

                        pszErrorText = "H026-42 " & CStr(Err.Number) & " " & Err.Description
                        WriteDiagnostics()

                        txtMessage.Text = pszErrorText

                        pszErrorText = "H026-42 " & pszSQL
                        WriteDiagnostics()

                        Exit While
                    End If
                End While

                cn.Close()
                sr.Close()

                ' The record count appears only when no error message was set.
                If (txtMessage.Text = "") Then
                    txtMessage.Text = "H026-45 " & CStr(lintNumberRecords) & " records loaded"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clear removes columns as well as items, so the three columns are added again on each call.
    ''' Each row's int_lines is added to a running total, and a TOTAL row carrying the form count
    ''' and line sum is appended.
    ''' </summary>
    Private Sub FillTheGrid()
        Dim lintTotalForms As Integer
        Dim lngTotalLines As Long
        Dim odrFormList As OleDbDataReader
        Dim lcmd As OleDbCommand
        Dim laryLVItems(3) As String
        Dim litmLVItems As ListViewItem

        On Error Resume Next

        txtMessage.Text = ""

        lintTotalForms = 0
        lngTotalLines = 0
        lstValues.Clear()

        OpenLocalDatabaseConnection()
        If (pszDatabaseStatus = "none") Then
            Exit Sub
        End If

        pszSQL = "SELECT ch_form_number,ch_form_description,int_lines "
        pszSQL = pszSQL & "FROM tblForms "
        pszSQL = pszSQL & "ORDER BY ch_form_number"

        lcmd = New OleDbCommand(pszSQL, cn)
        odrFormList = lcmd.ExecuteReader()

        If (Err.Number <> 0) Then
            pszErrorText = "H026-48 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()

            txtMessage.Text = pszErrorText

            pszErrorText = "H026-48 " & pszSQL
            WriteDiagnostics()

            cn.Close()

            Exit Sub
        End If

        '  column headers
        lstValues.Columns.Add("Form", 100, HorizontalAlignment.Left)
        lstValues.Columns.Add("Description", 490, HorizontalAlignment.Left)
        lstValues.Columns.Add("Lines", 60, HorizontalAlignment.Left)


        While odrFormList.Read()
            lintTotalForms = lintTotalForms + 1
            ' A value CInt cannot convert raises an error; Resume Next still adds that row, but
            ' its lines are left out of the total and the check below then ends the loop.
            lngTotalLines = lngTotalLines + CInt(odrFormList(2).ToString())          '   accumulate total lines
            laryLVItems(0) = Trim(odrFormList(0).ToString())              '     accumulate for listview
            laryLVItems(1) = Trim(odrFormList(1).ToString())
            ' FormatNumber with zero decimals applies regional digit grouping, so 1234 shows as
            ' "1,234" under common English settings.
            laryLVItems(2) = FormatNumber(odrFormList(2).ToString(), 0)

            litmLVItems = New ListViewItem(laryLVItems)          '   put the values in the items to post in listview
            lstValues.Items.Add(litmLVItems)

            If (Err.Number <> 0) Then
                pszErrorText = "H026-51 " & CStr(Err.Number) & " " & Err.Description
                WriteDiagnostics()

                txtMessage.Text = pszErrorText

                pszErrorText = "H026-51 " & pszSQL
                WriteDiagnostics()

                Exit While
            End If
        End While

        ' The reader is closed before the connection that it reads through.
        odrFormList.Close()
        cn.Close()

        ' The TOTAL row is added even after the loop ends on an error, so it then counts only the
        ' rows read up to that point.
        laryLVItems(0) = "TOTAL"
        laryLVItems(1) = CStr(lintTotalForms)
        laryLVItems(2) = FormatNumber(lngTotalLines, 0)
        litmLVItems = New ListViewItem(laryLVItems)
        lstValues.Items.Add(litmLVItems)

        If (Err.Number <> 0) Then
            pszErrorText = "H026-54 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    ''' <summary>
    ''' Forwards to the picture's handler so both controls return to the menu.
    ''' </summary>
    Private Sub txtMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' Forwards to the picture's handler so both controls open the prior form.
    ''' </summary>
    Private Sub txtPrior_Click(eventSender As Object, eventArgs As EventArgs) Handles txtPrior.Click
        picPrior_Click(picPrior, New System.EventArgs())

    End Sub

    ''' <summary>
    ''' Forwards to the picture's handler so both controls run the refresh.
    ''' </summary>
    Private Sub txtRefresh_Click(eventSender As Object, eventArgs As EventArgs) Handles txtRefresh.Click
        picRefresh_Click(picRefresh, New System.EventArgs())

    End Sub
    ''' <summary>
    ''' Closing this form ends the application through EndTheApp; the Cancel flag is read and
    ''' written back unchanged.
    ''' </summary>
    Private Sub frmIMSH026_Closing(eventSender As Object, eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim Cancel As Short = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' MouseClick on the form fires only for clicks on its own surface, not on its child controls.
    ''' A right click passes this form's name and caption to frmIMSH025's txtFrom before showing
    ''' that form.
    ''' </summary>
    Private Sub frmIMSH026_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        ' alternative call to keyboard - invoke with right mouse anywhere
        On Error Resume Next

        If e.Button = Windows.Forms.MouseButtons.Right Then       '   Do it if invoked on 'From'
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString()
            frmIMSH025.Show()

            If (Err.Number <> 0) Then
                pszErrorText = "H026-96 " & CStr(Err.Number) & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub
End Class
