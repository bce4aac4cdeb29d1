' Records diary entries. Each time the form activates, it fills a list with tblCommonCodes
' descriptions of type 'DI' in the default language, and picking one stores the matching code and
' enables adding. The add click checks the typed date and time and finds the highest int_sequence
' already stored for that exact date-time. It then writes each non-blank text box as its own
' tblDiaries row through InsertADiary, raising the sequence by five each time. Form-level fields
' carry the chosen code, date-time, text and next sequence between these handlers, and errors go
' to WriteDiagnostics and txtMessage.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Public Class frmIMSH046
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row counter while the entry types load; InsertADiary also overwrites it with the
    ''' affected-row count.
    ''' </summary>
    Dim pintH046Index As Integer
    ''' <summary>
    ''' Next int_sequence to write; picAdd_Click seeds it and InsertADiary advances it by 5 after
    ''' each row.
    ''' </summary>
    Dim pintH046Sequence As Integer
    ''' <summary>
    ''' Date text and time text joined by one space; it is parsed with CDate for both the lookup and
    ''' the insert.
    ''' </summary>
    Dim pszH046DateTime As String
    Dim pszH048EntryType As String
    Dim pszH046Text As String
    ''' <summary>
    ''' Holds the codes in step with lstTypes, so index i is the code for the description added as
    ''' item i.
    ''' </summary>
    Dim arrEntryTypes() As String
    ''' <summary>
    ''' Cleared before the inserts and set by any failing InsertADiary, so picAdd_Click shows the
    ''' success text only when every insert worked.
    ''' </summary>
    Dim pblnH046InsertFailed As Boolean

    Private Sub frmIMSH046_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        On Error Resume Next

        Me.WindowState = FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        ' Matches the size of frmIMSH000 and sits at the top-left corner.
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon


    End Sub

    Private Sub frmIMSH046_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        On Error Resume Next

        pszErrorText = "H046-01 activated at = " & Now
        WriteDiagnostics()
        txtMessage.Text = ""

        Me.BackColor = frmIMSH000.BackColor
        lblDiaryDate.BackColor = Color.FromArgb((pintLabelRed), (pintLabelGreen), (pintLabelBlue))
        lblDiaryEntryType.BackColor = Color.FromArgb((pintLabelRed), (pintLabelGreen), (pintLabelBlue))
        lblDiaryText.BackColor = Color.FromArgb((pintLabelRed), (pintLabelGreen), (pintLabelBlue))
        lblDiaryTime.BackColor = Color.FromArgb((pintLabelRed), (pintLabelGreen), (pintLabelBlue))
        Me.txtAdd.BackColor = Color.FromArgb((pintEnabledRed), (pintEnabledGreen), (pintEnabledBlue))
        Me.txtMenu.BackColor = Color.FromArgb((pintEnabledRed), (pintEnabledGreen), (pintEnabledBlue))
        Me.txtDiaryDate.BackColor = Color.FromArgb((pintEnabledRed), (pintEnabledGreen), (pintEnabledBlue))
        Me.txtDiaryTime.BackColor = Color.FromArgb((pintEnabledRed), (pintEnabledGreen), (pintEnabledBlue))
        Me.txt01.BackColor = Color.FromArgb((pintEnabledRed), (pintEnabledGreen), (pintEnabledBlue))
        Me.txt02.BackColor = Color.FromArgb((pintEnabledRed), (pintEnabledGreen), (pintEnabledBlue))
        Me.txt03.BackColor = Color.FromArgb((pintEnabledRed), (pintEnabledGreen), (pintEnabledBlue))
        Me.txt01.Text = ""
        Me.txt02.Text = ""
        Me.txt03.Text = ""
        ' Adding stays off until a type is picked, so pszH048EntryType is set before any insert
        ' can run.
        Me.txtAdd.Enabled = False
        Me.picAdd.Enabled = False
        Me.txtMessage.BackColor = Color.FromArgb((pintDisabledRed), (pintDisabledGreen), (pintDisabledBlue))
        Me.txtType.BackColor = Color.FromArgb((pintDisabledRed), (pintDisabledGreen), (pintDisabledBlue))
        Me.txtDiaryDate.Text = FormatDateTime(Now, DateFormat.ShortDate)
        Me.txtDiaryTime.Text = FormatDateTime(Now, DateFormat.ShortTime)
        lstTypes.Items.Clear()

        OpenLocalDatabaseConnection()
        ' Without a connection the list stays empty, so no type can be picked and adding stays
        ' disabled.
        If pszDatabaseStatus = "none" Then Exit Sub

        pszSQL = "SELECT ch_common_desc,cc_common_value FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_common_type = 'DI' "
        pszSQL = pszSQL & "AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        pszSQL = pszSQL & "ORDER BY ch_common_desc"

        Dim cmdCommonCodes As New OleDbCommand(pszSQL, cn)
        ' OleDb binds ? placeholders by position; a Nothing language is sent as an empty string.
        cmdCommonCodes.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        Dim rdrCommonCodes As OleDbDataReader = cmdCommonCodes.ExecuteReader

        ' Under On Error Resume Next a failed ExecuteReader does not stop the code, so Err is
        ' checked here before the reader is used.
        If Err.Number <> 0 Then
            pszErrorText = "H046-003 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H046-003 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        If rdrCommonCodes.HasRows Then
            pintH046Index = 0
            While rdrCommonCodes.Read

                lstTypes.Items.Add(Trim(rdrCommonCodes.Item(0).ToString))
                ' Grows the array by one slot per row while keeping earlier codes, so three rows
                ' give indexes 0 to 2.
                ReDim Preserve arrEntryTypes(pintH046Index)
                arrEntryTypes(pintH046Index) = Trim(rdrCommonCodes.Item(1).ToString)
                pintH046Index = pintH046Index + 1

                If Err.Number <> 0 Then
                    pszErrorText = "H046-006 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H046-006 " & pszSQL
                    WriteDiagnostics()
                    Exit While
                End If

            End While
        Else
            pszErrorText = "H046-009 No DI common codes found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H046-009 " & pszSQL
            WriteDiagnostics()
            ' An empty result is reported but not treated as an error, so the final Err check
            ' still passes.
            Err.Clear()
        End If

        rdrCommonCodes.Close()
        cn.Close()
        If Err.Number <> 0 Then
            pszErrorText = "H046-12 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            Exit Sub
        End If

    End Sub

    Private Sub lstTypes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTypes.SelectedIndexChanged

        On Error Resume Next

        txtMessage.Text = ""
        ' SelectedIndex is -1 when nothing is selected, which would index outside arrEntryTypes.
        If lstTypes.SelectedIndex < 0 Then Exit Sub
        pszH048EntryType = arrEntryTypes(lstTypes.SelectedIndex)
        txtType.Text = Trim(lstTypes.Text)
        txtAdd.Enabled = True
        picAdd.Enabled = True

        If Err.Number <> 0 Then
            pszErrorText = "H046-15 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            Exit Sub
        End If

    End Sub

    Private Sub txtAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAdd.Click
        ' Clicking the caption text does the same as clicking the picture.
        picAdd_Click(picAdd, New System.EventArgs())
    End Sub

    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub

    Private Sub picAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picAdd.Click

        On Error Resume Next

        pszH046DateTime = txtDiaryDate.Text & " " & txtDiaryTime.Text
        ' IsDate parses with the current culture, so the expected format in the message applies
        ' only where that culture uses it.
        If Not IsDate(pszH046DateTime) Then
            pszErrorText = "H046-18 date should be MM/dd/yyyy and time should be hh:mm"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub

        ' Sorting descending puts the largest existing sequence for this date-time in the first
        ' row.
        pszSQL = "SELECT int_sequence FROM tblDiaries WHERE dt_diary = ?"
        pszSQL = pszSQL & " ORDER BY int_sequence DESC"

        Dim cmdDiaries As New OleDbCommand(pszSQL, cn)
        cmdDiaries.Parameters.Add("?", OleDbType.Date).Value = CDate(pszH046DateTime)
        Dim rdrDiaries As OleDbDataReader = cmdDiaries.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H046-21 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H046-21 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        If rdrDiaries.HasRows Then
            rdrDiaries.Read()
            ' Example: if the highest stored value is 15, the new rows get 20, 25 and 30; with no
            ' rows they get 5, 10 and 15.
            pintH046Sequence = CInt(rdrDiaries.Item(0).ToString) + 5
        Else
            pintH046Sequence = 5
        End If

        rdrDiaries.Close()
        cn.Close()

        ' Each of the three boxes is inserted only when its trimmed text is non-blank, in order
        ' txt01, txt02, txt03, sharing the sequence counter.
        pblnH046InsertFailed = False
        If Len(Trim(txt01.Text)) > 0 Then
            pszH046Text = Trim(txt01.Text)
            InsertADiary()
        End If
        If Len(Trim(txt02.Text)) > 0 Then
            pszH046Text = Trim(txt02.Text)
            InsertADiary()
        End If
        If Len(Trim(txt03.Text)) > 0 Then
            pszH046Text = Trim(txt03.Text)
            InsertADiary()
        End If

        ' An error raised here means the success text is skipped even if some rows were written.
        If Err.Number <> 0 Then
            pszErrorText = "H046-24 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
        ElseIf Not pblnH046InsertFailed Then
            pszErrorText = "H046-27 diary text(s) added"
            txtMessage.Text = pszErrorText
        End If

    End Sub

    Private Sub InsertADiary()

        On Error Resume Next

        ' Each insert opens and closes its own connection because picAdd_Click closed the one it
        ' used for the lookup.
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub

        pszSQL = "INSERT INTO tblDiaries (ky_user_id,dt_diary,dt_update,"
        pszSQL = pszSQL & "ch_diary_text,int_sequence,cc_diary_entry_type) VALUES ("
        ' The user ID and sequence are joined into the SQL text; the other four values go through
        ' placeholders.
        pszSQL = pszSQL & pintLoggedUserID & ",?,"
        pszSQL = pszSQL & "?,?," & pintH046Sequence & ","
        pszSQL = pszSQL & "?)"

        Dim cmdDiaries As New OleDbCommand(pszSQL, cn)
        ' Parameter order must match the placeholders: dt_diary, dt_update, ch_diary_text, then
        ' cc_diary_entry_type.
        cmdDiaries.Parameters.Add("?", OleDbType.Date).Value = CDate(pszH046DateTime)
        cmdDiaries.Parameters.Add("?", OleDbType.Date).Value = Now
        cmdDiaries.Parameters.AddWithValue("?", If(pszH046Text, ""))
        cmdDiaries.Parameters.AddWithValue("?", If(pszH048EntryType, ""))
        pintH046Index = cmdDiaries.ExecuteNonQuery

        If Err.Number <> 0 Then
            pblnH046InsertFailed = True
            pszErrorText = "H046-30 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H046-30 " & pszSQL
            WriteDiagnostics()
        End If

        ' The sequence moves on even after a failed insert, so later texts from the same click
        ' still get distinct numbers.
        pintH046Sequence = pintH046Sequence + 5
        cn.Close()
        If Err.Number <> 0 Then
            pszErrorText = "H046-33 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            Exit Sub
        End If

    End Sub

    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click

        ' The form is hidden rather than closed, so its fields and controls remain for the next
        ' visit.
        Me.Hide()
        frmIMSH000.Show()

    End Sub

    Private Sub frmIMSH046_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The Cancel flag read before EndTheApp is written back afterwards, so the close goes
        ' ahead as originally requested.
        Dim Cancel As Boolean = eventArgs.Cancel

        EndTheApp()
        eventArgs.Cancel = Cancel

    End Sub

    Private Sub frmIMSH046_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick

        On Error Resume Next

        ' A right click passes this form's name and caption to frmIMSH025 and shows that form.
        If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()

            If Err.Number <> 0 Then
                pszErrorText = "H046-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                Exit Sub
            End If
        End If

    End Sub

End Class
