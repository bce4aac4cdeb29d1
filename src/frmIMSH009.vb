' Lets the user change the language stored in their preference record. Each activation rebuilds
' lstLanguages from tblCommonCodes, with descriptions written in the current default language. The
' matching codes go into arrCodes at the same positions, so a selection can be turned back into a
' code. A selection enables the update controls, and an update writes that code to
' tblUserPreferences, makes it the default and reloads help. Failures are recorded through
' pszErrorText and WriteDiagnostics, and the code continues under On Error Resume Next rather than
' stopping.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.OleDb


Public Class frmIMSH009


    ''' <summary>
    ''' Counts rows while the list loads, and after an update it holds the number of rows the UPDATE
    ''' changed.
    ''' </summary>
    Dim pintH009Index As Integer
    Dim pszLanguage As String
    Dim pszLanguageName As String
    ''' <summary>
    ''' Entry i holds the language code for lstLanguages item i, filled in the order the reader
    ''' returns rows.
    ''' </summary>
    Dim arrCodes() As String

    Private Sub frmIMSH009_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load

        ' Each following step still runs after a failure, and the Err check below reports the
        ' first error.
        On Error Resume Next

        WindowState = FormWindowState.Normal
        Left = 0
        Top = 0
        Width = frmIMSH000.Width
        Height = frmIMSH000.Height
        Icon = frmIMSH000.Icon

        If Err.Number <> 0 Then
            pszErrorText = "H009-00 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    Private Sub frmIMSH009_Activated(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Activated

        On Error Resume Next

        WindowState = FormWindowState.Normal

        pszErrorText = "H009-01 activated at " & Now()
        WriteDiagnostics()

        MyBase.BackColor = frmIMSH000.BackColor
        Width = frmIMSH000.Width
        Height = frmIMSH000.Height

        lblLanguage.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lstLanguages.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtLanguage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtUpdate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        ' Clearing the list on every activation means stale entries never remain. Update stays
        ' disabled until a fresh selection is made.
        lstLanguages.Items.Clear()
        txtUpdate.Enabled = False
        picUpdate.Enabled = False
        txtMessage.Text = ""

        GetUserPreferences()
        ' A preference ID of 0 means no record, so the list stays empty and nothing can be chosen
        ' or updated.
        If pintPreferenceID = 0 Then
            pszErrorText = "H009-03 no user preference found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H009-03 " & pszSQL
        Else
            txtLanguage.Text = pszDefaultLanguage
            OpenLocalDatabaseConnection()
            ' If no connection could be opened, the form is left with an empty list.
            If pszDatabaseStatus = "none" Then Exit Sub

            pszSQL = "SELECT ch_common_desc,cc_common_value "
            pszSQL = pszSQL & "FROM tblCommonCodes "
            ' The descriptions come back in the user's current language, covering every LA-type
            ' code except AA.
            pszSQL = pszSQL & "WHERE cc_language = ? "
            pszSQL = pszSQL & "AND cc_common_type = 'LA' "
            pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
            pszSQL = pszSQL & "ORDER BY ch_common_desc"
            Dim cmdLanguages As New OleDbCommand(pszSQL, cn)
            ' If() binds an empty string when the default language is Nothing, so the query still
            ' runs and returns no rows.
            cmdLanguages.Parameters.AddWithValue("@language", If(pszDefaultLanguage, ""))
            Dim rdoLanguages As OleDbDataReader = cmdLanguages.ExecuteReader

            If Err.Number <> 0 Then
                pszErrorText = "H009-06 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H009-06 " & pszSQL
                WriteDiagnostics()
                cn.Close()
                Exit Sub
            End If

            ' Restarting at 0 keeps arrCodes aligned with the list box positions.
            pintH009Index = 0

            While rdoLanguages.Read
                lstLanguages.Items.Add(rdoLanguages.Item(0).ToString)
                ' The array grows by one slot per row, so the third row has index 2 and the array
                ' length becomes 3.
                ReDim Preserve arrCodes(pintH009Index)
                arrCodes(pintH009Index) = rdoLanguages.Item(1).ToString
                ' The stored code is replaced with its readable name. For example, a default "EN"
                ' is swapped for the description on the row whose code is "EN".
                If Trim(rdoLanguages.Item(1).ToString) = Trim(txtLanguage.Text) Then
                    txtLanguage.Text = Trim(rdoLanguages.Item(0).ToString)
                End If
                pintH009Index = pintH009Index + 1
            End While

            rdoLanguages.Close()
            cn.Close()

            If Err.Number <> 0 Then
                pszErrorText = "H009-09 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If

        End If

    End Sub

    Private Sub frmIMSH009_Closing(eventSender As Object, eventArgs As CancelEventArgs) Handles Me.Closing
        ' Whatever cancel value was already set is kept, and EndTheApp is called on every close.
        Dim Cancel As Boolean = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub picMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles picMenu.Click

        On Error Resume Next

        Hide()
        frmIMSH000.Show()

    End Sub

    Private Sub picUpdate_click(eventsender As Object, eventargs As EventArgs) Handles picUpdate.Click

        On Error Resume Next


        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub

        pszSQL = "UPDATE tblUserPreferences SET cc_language = ? "
        ' The preference ID is joined into the text, while the language code is sent as the ?
        ' parameter.
        pszSQL = pszSQL & "WHERE ky_preference_id = " & pintPreferenceID
        Dim cmdUpdate As New OleDbCommand(pszSQL, cn)
        cmdUpdate.Parameters.AddWithValue("@language", If(pszLanguage, ""))
        pintH009Index = cmdUpdate.ExecuteNonQuery

        If Err.Number <> 0 Then
            pszErrorText = "H009-12 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H009-12 " & pszSQL
            WriteDiagnostics()
        Else
            txtLanguage.Text = pszLanguageName
            ' The next activation lists names in the new language and shows it as current, and the
            ' help is read again in that language.
            pszDefaultLanguage = pszLanguage
            ' Help is reloaded straight away so it follows the newly saved language.
            OpenHelpFile()
            ' Disabling both controls stops the same update from being repeated until another
            ' language is picked.
            picUpdate.Enabled = False
            txtUpdate.Enabled = False
            txtMessage.Text = "H009-15 Update successful"
        End If

        cn.Close()


    End Sub

    Private Sub txtMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles txtMenu.Click

        On Error Resume Next

        picMenu_Click(picMenu, New System.EventArgs())

    End Sub

    Private Sub txtUpdate_Click(eventSender As Object, eventArgs As EventArgs) Handles txtUpdate.Click

        picUpdate_click(picUpdate, New System.EventArgs())

    End Sub

    Private Sub lstLanguages_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstLanguages.SelectedIndexChanged
        On Error Resume Next


        ' When Items.Clear leaves SelectedIndex at -1, this lookup fails and the check below logs
        ' it. The buttons enabled in that case are disabled again by the Activated handler.
        pszLanguage = Trim(arrCodes(lstLanguages.SelectedIndex))
        pszLanguageName = Trim(lstLanguages.SelectedItem.ToString)
        txtUpdate.Enabled = True
        picUpdate.Enabled = True

        If Err.Number <> 0 Then
            pszErrorText = "H009-18 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    Private Sub frmIMSH009_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick

        On Error Resume Next

        ' A right-click opens frmIMSH025 with this form's name and caption filled in.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H009-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If

    End Sub

End Class
