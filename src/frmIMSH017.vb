' Lets the user pick a color name and see it as a sample swatch. Each time the form is activated,
' it clears the list and refills it with the `tblColors` descriptions for `pszDefaultLanguage`.
' Choosing an entry looks up that description's red, green and blue values and paints `picSample`
' with them. Both queries open the shared connection `cn` through `OpenLocalDatabaseConnection`
' and close it afterwards. They build their text in the shared `pszSQL` and report problems
' through `pszErrorText` and `WriteDiagnostics`.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb.OleDbCommand
Imports System.Data.OleDb.OleDbDataReader

Public Class frmIMSH017
    ''' <summary>
    ''' Trimmed description of the selected list entry, used as the second query parameter.
    ''' </summary>
    Dim pszH017Color As String
    ''' <summary>
    ''' Components from the last lookup; all three are reset to 0 before each read.
    ''' </summary>
    Dim pintH017Blue As Integer
    Dim pintH017Green As Integer
    Dim pintH017Red As Integer

    Private Sub frmIMSH017_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        On Error Resume Next
        WindowState = FormWindowState.Normal
        Top = 0
        Left = 0
        ' Matches the size of `frmIMSH000` and sits at the screen's top-left corner.
        Width = frmIMSH000.Width
        Height = frmIMSH000.Height
        Icon = frmIMSH000.Icon
    End Sub
    ''' <summary>
    ''' Activated fires on every return to this form, so colors are reapplied from the shared
    ''' globals and the list is rebuilt rather than appended to.
    ''' </summary>
    Private Sub frmIMSH017_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        On Error Resume Next
        WindowState = FormWindowState.Normal
        pszErrorText = "H017-01 activated at " & Now
        WriteDiagnostics()

        txtMessage.Text = ""
        BackColor = frmIMSH000.BackColor
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lblColors.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblSample.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lstColors.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        lstColors.Items.Clear()

        OpenLocalDatabaseConnection()
        ' When no connection is available, the list stays empty because it was cleared above.
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        pszSQL = "SELECT ch_color_desc " ' populate this listbox with color names
        pszSQL = pszSQL & "FROM tblColors "
        pszSQL = pszSQL & "WHERE cc_language = ? "
        pszSQL = pszSQL & "ORDER BY ch_color_desc "
        Dim R As New System.Data.OleDb.OleDbCommand(pszSQL, cn)
        R.Parameters.AddWithValue("@language", pszDefaultLanguage)
        Dim C As System.Data.OleDb.OleDbDataReader = R.ExecuteReader()
        ' With `On Error Resume Next`, a failed `ExecuteReader` leaves `C` as Nothing, so the
        ' handler must close `cn` and leave before reading.
        If Err.Number <> 0 Then
            pszErrorText = "H017-06 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H017-06 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        While C.Read  ' ...populate the listbox
            lstColors.Items.Add(C(0).ToString) ' color description
        End While

        C.Close()
        cn.Close()
        If Err.Number <> 0 Then
            pszErrorText = "H017-09 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
        End If
    End Sub

    Private Sub frmIMSH017_Closing(eventSender As Object, eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Closing this form ends the whole application through `EndTheApp`; the cancel flag is
        ' written back with the value it had before the call.
        Dim Cancel As Boolean = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' The caption text and the picture act as one button by calling the picture's handler.
    ''' </summary>
    Private Sub txtMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New EventArgs())
    End Sub
    Private Sub txtPrior_Click(eventSender As Object, eventArgs As EventArgs) Handles txtPrior.Click
        picPrior_Click(picPrior, New EventArgs())
    End Sub
    Private Sub picMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles picMenu.Click
        ' The form is hidden, not closed, because closing would run `EndTheApp`.
        Me.Hide()
        frmIMSH000.Show()
        Exit Sub
    End Sub
    Private Sub picPrior_Click(eventSender As Object, eventArgs As EventArgs) Handles picPrior.Click
        Me.Hide()
        frmIMSH007.Show()
        Exit Sub
    End Sub
    Private Sub lstColors_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstColors.SelectedIndexChanged
        On Error Resume Next
        ' `SelectedIndex` is -1 when nothing is selected, for example after `Items.Clear` in
        ' Activated.
        If lstColors.SelectedIndex < 0 Then
            Exit Sub
        End If
        pszH017Color = Trim(lstColors.Text)
        lblSample.Visible = True
        picSample.Visible = True

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        pszSQL = "SELECT int_color_red,int_color_green,int_color_blue " ' get the NUMBERS for COLOR description
        pszSQL = pszSQL & "FROM tblColors "
        pszSQL = pszSQL & "WHERE cc_language = ? "
        pszSQL = pszSQL & "AND ch_color_desc = ? "
        Dim R As New System.Data.OleDb.OleDbCommand(pszSQL, cn)
        ' OleDb matches `?` placeholders by position, so parameters must be added in placeholder
        ' order; their names are not used for matching.
        R.Parameters.AddWithValue("@language", pszDefaultLanguage)
        R.Parameters.AddWithValue("@color", pszH017Color)
        Dim C As System.Data.OleDb.OleDbDataReader = R.ExecuteReader()
        If Err.Number <> 0 Then
            pszErrorText = "H017-21 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H017-21 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        ' When no row matches, the zero values paint the sample black (0, 0, 0).
        pintH017Red = 0
        pintH017Green = 0
        pintH017Blue = 0
        If C.HasRows Then
            ' Only the first row is used if a description appears more than once for the language.
            C.Read()
            ' `Option Strict Off` lets the string convert implicitly, so "128" becomes 128.
            pintH017Red = C(0).ToString
            pintH017Green = C(1).ToString
            pintH017Blue = C(2).ToString
        Else
            pszErrorText = "H017-24 color not found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H017-24 " & pszSQL
            WriteDiagnostics()
        End If
        C.Close()
        cn.Close()

        ' `Color.FromArgb` throws for components outside 0 to 255; under `On Error Resume Next`
        ' the sample then keeps its previous color.
        picSample.BackColor = Color.FromArgb(pintH017Red, pintH017Green, pintH017Blue)

    End Sub
    Private Sub frmIMSH017_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        On Error Resume Next
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                ' A right-click opens `frmIMSH025`, passing this form's name and caption in
                ' `txtFrom`.
                frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
                frmIMSH025.Show()
                If Err.Number <> 0 Then
                    pszErrorText = "H017-96 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                End If
        End Select
    End Sub

End Class
