' Imports checklist rows from a comma-separated file into tblStudentChecklists and shows how many
' rows went in and how many failed. Each time the form is activated it recolours its controls from
' shared colour values, clears the counts and fills in a default file path. Clicking Import, as
' text or picture, opens the file and the shared connection cn, then reads the file line by line,
' cuts each line into fields and inserts one row per line. Errors are not thrown: On Error Resume
' Next lets execution go on, and Err.Number is tested at set points, with each problem shown in
' txtMessage and passed through pszErrorText to WriteDiagnostics. Menu and Prior hide this form
' and show another form.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Data.oledb

Public Class frmIMSH05D
    Dim pintH05DIndex As Integer

    ''' <summary>
    ''' Sizes the form to match the main form frmIMSH000 and puts it at the top-left corner, so
    ''' moving between forms keeps the same window frame.
    ''' </summary>
    Private Sub frmIMSH05D_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        WindowState = FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon

    End Sub

    ''' <summary>
    ''' Runs on every activation, not only the first, so returning to the form resets the file path
    ''' and clears the message and counts from the previous import.
    ''' </summary>
    Private Sub frmIMSH05D_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        On Error Resume Next
        Const H05DTextID = "H05D-01 activated at = "
        Const H05DFNF = "H05D-03"
        pszErrorText = H05DTextID & VB.Now
        WriteDiagnostics()
        txtMessage.Text = ""
        Me.BackColor = frmIMSH000.BackColor
        ' Labels take the shared label colour, the clickable text boxes take the enabled colour
        ' and the output-only boxes take the disabled colour.
        lblErrors.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblFilename.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblImports.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        txtFilename.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtImport.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtErrors.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtImports.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        ' Default path is built from the shared pszFilePath, and the user can edit it before
        ' importing.
        txtFilename.Text = pszFilePath & "\Misc\Student_Checklists.csv"
        txtErrors.Text = ""
        txtImports.Text = ""
        ' Because of On Error Resume Next, this single check catches any error raised by the lines
        ' above it.
        If Err.Number <> 0 Then
            pszErrorText = H05DFNF & " " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If


    End Sub

    ''' <summary>
    ''' The three text-box handlers forward to the matching picture handlers, so a click on the text
    ''' or on its picture does the same thing.
    ''' </summary>
    Private Sub txtImport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtImport.Click
        Call picImport_Click(picImport, New System.EventArgs())
    End Sub

    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        Call picMenu_Click(picMenu, New System.EventArgs())
    End Sub

    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
        Call picPrior_Click(picPrior, New System.EventArgs())
    End Sub

    Private Sub picImport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picImport.Click
        On Error Resume Next
        Dim pobjStreamReader As StreamReader
        Const H05DFNO = "H05D-06"
        Const H05DFF = "H05D-09"
        Const H05DFPE = "H05D-12"
        Const H05DCNF2 = "H05D-15"
        Const H05DCNF1 = "H05D-18"
        Const H05DCNF3 = "H05D-21"
        Const H05DCNF4 = "H05D-24"
        Const H05DIE = "H05D-27"
        Const H05DSE = "H05D-30"
        Const H05DCE = "H05D-33"
        Const H05DEOP = "H05D-36"
        Dim pszFileName As String
        Dim pszType As String
        Dim pszDescription As String
        Dim pszDots As String
        Dim pszStudent As String
        Dim pszLanguage As String
        Dim pszSeq As String
        Dim pintImportRows As Integer
        Dim pintErrors As Integer
        Dim pintImports As Integer

        Dim pobjOLEDBCommand As OleDbCommand
        Dim plngRowsAffected As Long
        pszFileName = VB.Trim(txtFilename.Text)

        ' Checks that the file exists before opening it, so a missing file gets its own message
        ' instead of a generic open error.
        If My.Computer.FileSystem.FileExists(pszFileName) Then
            fs = New System.IO.FileStream(pszFileName, IO.FileMode.Open, IO.FileAccess.Read)
            If Err.Number <> 0 Then
                pszErrorText = H05DFNO & " This user is not authorized to open " & pszFileName & " for reading " & Err.Number & " " & Err.Description
                txtMessage.Text = pszErrorText
                WriteDiagnostics()
                Exit Sub
            End If
        Else
            pszErrorText = "H05D-09 This file does not exist " & pszFileName & " " & Err.Number & " " & Err.Description
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            Exit Sub
        End If

        pobjStreamReader = New System.IO.StreamReader(fs)


        If Err.Number <> 0 Then
            pszErrorText = H05DFPE & " " & Err.Number & " " & Err.Description
            txtMessage.Text = pszErrorText
            WriteDiagnostics()
            Exit Sub
        End If

        ' When the connection routine leaves pszDatabaseStatus as "none", the reader is closed and
        ' nothing is imported.
        Call OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            pobjStreamReader.Close()
            Exit Sub
        End If

        pintErrors = 0
        pintImports = 0

        While pobjStreamReader.EndOfStream = False

            pszDots = VB.Trim(pobjStreamReader.ReadLine)

            ' The first two fields are skipped. The student ID that is stored comes from
            ' pintStudentID, not from the file.
            pintImportRows = InStr(1, pszDots, ",")

            If pintImportRows < 1 Then
                pszErrorText = H05DCNF2 & " Comma not found after the old primary key " & pszDots
                txtMessage.Text = pszErrorText
                WriteDiagnostics()
                pintErrors = pintErrors + 1
                Exit While
            End If

            ' Mid takes the whole rest of the line after each comma.
            ' Example: "7,123,KA,EN,Bow twice,5,TX,img.png" gives KA, EN, "Bow twice", 5, TX and
            ' img.png.
            pszDescription = VB.Mid(pszDots, pintImportRows + 1)

            pintImportRows = InStr(1, pszDescription, ",")

            If pintImportRows < 1 Then
                pszErrorText = H05DCNF1 & " Comma not found after student ID " & pszDescription
                txtMessage.Text = pszErrorText
                WriteDiagnostics()
                pintErrors = pintErrors + 1
                Exit While
            End If

            pszDots = VB.Mid(pszDescription, pintImportRows + 1)

            ' The martial-art and language codes are taken as exactly two characters each, and the
            ' character at position 3 is skipped without being checked. A one-character code
            ' therefore pulls its comma into the value and shifts every later field.
            pszStudent = VB.Mid(pszDots, 1, 2)
            pszDescription = VB.Mid(pszDots, 4)
            pszLanguage = VB.Mid(pszDescription, 1, 2)
            pszDots = VB.Mid(pszDescription, 4)

            ' The search starts at position 4, so a comma among the first three characters of the
            ' description is kept in the description. For example, "ab,cd,5,TX,x.png" gives the
            ' description "ab,cd".
            pintImportRows = InStr(4, pszDots, ",")

            If pintImportRows < 1 Then
                pszErrorText = H05DCNF3 & " Comma not found after description " & pszDots
                txtMessage.Text = pszErrorText
                WriteDiagnostics()
                pintErrors = pintErrors + 1
                Exit While
            End If

            pszType = VB.Mid(pszDots, 1, pintImportRows - 1)

            pszDescription = VB.Mid(pszDots, pintImportRows + 1)

            pintImportRows = InStr(1, pszDescription, ",")

            If pintImportRows < 1 Then
                pszErrorText = H05DCNF4 & " Comma not found after the sequence " & pszDescription
                txtMessage.Text = pszErrorText
                WriteDiagnostics()
                pintErrors = pintErrors + 1
                Exit While
            End If

            pszSeq = VB.Mid(pszDescription, 1, pintImportRows - 1)

            pszDots = VB.Mid(pszDescription, pintImportRows + 1)

            ' The checklist type is also a fixed two-character code. The image filename is
            ' everything after it, commas included.
            pszFileName = VB.Mid(pszDots, 1, 2)
            pszDescription = VB.Mid(pszDots, 4)

            ' A failure here stops the import before any insert for this line, and it does not add
            ' to the error count.
            If Err.Number <> 0 Then
                pszErrorText = H05DIE & " " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                Exit While
            End If

            ' The OLE DB placeholders are positional, so the AddWithValue calls must follow the
            ' column order. pszStudent fills cc_martial_art, pszType fills ch_checklist_desc,
            ' pszFileName fills cc_checklist_type and pszDescription fills ch_item_image_filename.
            pszSQL = "INSERT INTO tblStudentChecklists (ky_student_id,cc_martial_art,cc_language,ch_checklist_desc,"
            pszSQL = pszSQL & "int_sequence,cc_checklist_type,ch_item_image_filename) "
            pszSQL = pszSQL & "VALUES (?,?,?,?,?,?,?)"

            pobjOLEDBCommand = New OleDbCommand(pszSQL, cn)
            pobjOLEDBCommand.Parameters.AddWithValue("?", pintStudentID)
            pobjOLEDBCommand.Parameters.AddWithValue("?", pszStudent)
            pobjOLEDBCommand.Parameters.AddWithValue("?", pszLanguage)
            pobjOLEDBCommand.Parameters.AddWithValue("?", pszType)
            pobjOLEDBCommand.Parameters.AddWithValue("?", pszSeq)
            pobjOLEDBCommand.Parameters.AddWithValue("?", pszFileName)
            pobjOLEDBCommand.Parameters.AddWithValue("?", pszDescription)
            plngRowsAffected = pobjOLEDBCommand.ExecuteNonQuery()

            ' The error text and then the SQL are logged as two separate entries. Only an insert
            ' that raises no error counts as an import.
            If Err.Number <> 0 Then
                pszErrorText = H05DSE & " " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = H05DSE & " " & pszSQL
                WriteDiagnostics()
                pintErrors = pintErrors + 1
                Exit While
            Else
                pintImports = pintImports + 1
            End If


        End While

        cn.Close()
        ' The counts are shown whether the loop ended normally or at a bad line.
        txtErrors.Text = pintErrors
        txtImports.Text = pintImports

        pobjStreamReader.Close()

        cn.Close()
        ' This catches errors from the closes, and also any earlier error still left in Err.
        If Err.Number <> 0 Then
            pszErrorText = H05DCE & " " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        ' The completion message appears only when nothing failed. Otherwise txtMessage keeps the
        ' text describing the line that stopped the import.
        If pintErrors = 0 Then
            pszErrorText = H05DEOP & " processing complete. Imports = " & pintImports & " errors = " & pintErrors
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
        End If

    End Sub


    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click

        Me.Hide()
        frmIMSH000.Show()

    End Sub

    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click

        Me.Hide()
        frmIMSH059.Show()

    End Sub
    ''' <summary>
    ''' The Cancel value is read before EndTheApp runs and written back afterwards, so whatever that
    ''' call does to the flag, closing proceeds as it was originally requested.
    ''' </summary>
    Private Sub frmIMSH05D_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim Cancel As Short = eventArgs.Cancel
        Call EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' A right-click opens frmIMSH025 and fills its txtFrom with this form's name and caption, so
    ''' that form knows where it was opened from.
    ''' </summary>
    Private Sub frmIMSH05D_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
        On Error Resume Next

        If e.Button = Windows.Forms.MouseButtons.Right Then

            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H05D-096 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                Exit Sub
            End If
        End If

    End Sub

End Class
