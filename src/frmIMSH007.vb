' Lets the user pick one of four kinds of screen element and a named color from tblColors, preview
' that color, and save its red, green and blue values into the matching columns of the user's
' tblUserPreferences row. The Activated handler rebuilds the screen each time: it applies the
' current colors and language captions, fills the element list, loads the color names for the
' current language and hides the preview. Choosing an element stores its text and enables the
' color list. Choosing a color looks up its components into form fields and shows the sample. The
' update handler then combines both stored values with pintPreferenceID, and every handler reports
' trapped errors through pszErrorText, WriteDiagnostics and txtMessage.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports System.ComponentModel

Public Class frmIMSH007
    ''' <summary>
    ''' Display text of the chosen color, used with the current language as the lookup key into
    ''' tblColors.
    ''' </summary>
    Dim pszH007Color As String
    ''' <summary>
    ''' Text of the chosen element entry; picUpdate_Click matches it against both the English and
    ''' Spanish names to choose which column set to update.
    ''' </summary>
    Dim pszH007Control As String
    ''' <summary>
    ''' Components of the chosen color; they are reset to zero before each lookup, so a color with
    ''' no row previews as black.
    ''' </summary>
    Dim pintH007Blue As Integer
    Dim pintH007Green As Integer
    Dim pintH007Red As Integer

    ''' <summary>
    ''' Places the form at the top left with the same size and icon as frmIMSH000; because errors
    ''' are resumed, any failure in these steps is reported once at the end under code H007-00.
    ''' </summary>
    Private Sub frmIMSH007_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Me.WindowState = FormWindowState.Normal
        pszErrorText = "H007-01 activated at " & Now
        WriteDiagnostics()
        Me.Top = 0
        Me.Left = 0
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon
        If Err.Number Then
            pszErrorText = "H007-00 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
        End If
    End Sub

    ''' <summary>
    ''' Runs every time the form gains focus, so both lists and the preview are rebuilt and any
    ''' earlier selection is dropped.
    ''' </summary>
    Private Sub frmIMSH007_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated
        On Error Resume Next
        WindowState = FormWindowState.Normal
        pszErrorText = "H007-01 activated at  " & Now
        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMessage.Text = ""
        WriteDiagnostics()

        SetColors()
        SetCaptions()

        lstControls.Items.Clear()
        lstColors.Items.Clear()
        ' The color list stays disabled until an element is chosen, which enforces the
        ' element-then-color order that picUpdate_Click relies on.
        lstColors.Enabled = False
        txtSample.Visible = False
        lblSample.Visible = False
        picSample.Visible = False

        ' Any language other than EN gets the Spanish entries; these exact strings are the Case
        ' labels in picUpdate_Click, so changing one here needs the same change there.
        If pszDefaultLanguage = "EN" Then
            lstControls.Items.Add("Disabled text")
            lstControls.Items.Add("Enabled text")
            lstControls.Items.Add("Form")
            lstControls.Items.Add("Labels")
        Else
            lstControls.Items.Add("texto discapacitados")
            lstControls.Items.Add("texto habilitado")
            lstControls.Items.Add("Forma")
            lstControls.Items.Add("Marbetes")
        End If

        ' Update stays unavailable until a color has been chosen.
        txtUpdate.Enabled = False
        picUpdate.Enabled = False

        ' GetUserPreferences is expected to set pintPreferenceID; zero is reported as no
        ' preference, but the form still loads the colors.
        Call GetUserPreferences()
        If pintPreferenceID = 0 Then
            pszErrorText = "H007-03 no user preference found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H007-03 " & pszSQL
        End If

        Call OpenLocalDatabaseConnection()
        ' Without a connection the color list stays empty and nothing more is reported here.
        If pszDatabaseStatus = "none" Then Exit Sub
        pszSQL = "SELECT ch_color_desc "
        pszSQL = pszSQL & "FROM tblColors "
        pszSQL = pszSQL & "WHERE cc_language = ? "
        pszSQL = pszSQL & "ORDER BY ch_color_desc "
        Dim SelectCommand29 As New OleDbCommand(pszSQL, cn)
        ' The ? placeholder is bound by position, not by name; If() turns a Nothing language into
        ' an empty string so the parameter always has a value.
        SelectCommand29.Parameters.AddWithValue("@cc_language", If(pszDefaultLanguage, ""))
        Dim thisData645 As OleDbDataReader = SelectCommand29.ExecuteReader()
        ' The check comes before the read loop so a failed query logs both the error and the SQL
        ' text, then closes the connection.
        If Err.Number Then
            pszErrorText = "H007-06 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H007-06 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        While thisData645.Read()
            lstColors.Items.Add(thisData645.Item(0).ToString)
        End While
        thisData645.Close()
        cn.Close()

        If Err.Number Then
            pszErrorText = "H007-09 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
        End If
    End Sub

    ''' <summary>
    ''' Paints this form's controls from the global preference colors: editable lists and buttons
    ''' get the enabled color, output boxes the disabled color, labels the label color. It is called
    ''' again after an update so a saved change shows at once.
    ''' </summary>
    Private Sub SetColors()
        On Error Resume Next
        txtMessage.Text = ""
        lstControls.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstColors.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtColors.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtUpdate.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtSample.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        lblColors.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblControls.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblSample.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.BackColor = Color.FromArgb(pintBackColorRed, pintBackColorGreen, pintBackColorBlue)
        If (Err.Number) Then
            pszErrorText = "H007-12 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
        End If
    End Sub

    ''' <summary>
    ''' Sets captions from pszDefaultLanguage, with the same EN-or-Spanish split used for the
    ''' element list.
    ''' </summary>
    Private Sub SetCaptions()
        On Error Resume Next
        txtMessage.Text = ""

        If (pszDefaultLanguage = "EN") Then
            lblControls.Text = "Controls:"
            lblColors.Text = "Colors:"
            txtMenu.Text = "Menu"
            txtUpdate.Text = "Update"
            Text = "HERON User Preference - Colors"
        Else
            lblControls.Text = "Controles:"
            lblColors.Text = "Colores:"
            txtMenu.Text = "Menú"
            txtUpdate.Text = "Actualizar"
            Text = "HERON Preferencia de Usario - Colores"
        End If

        If (Err.Number) Then
            pszErrorText = "H007-15 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
        End If
    End Sub

    ''' <summary>
    ''' Closing this form calls EndTheApp, then puts back the Cancel value it had on entry.
    ''' </summary>
    Private Sub frmIMSH007_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim Cancel As Short = eventArgs.Cancel
        Call EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Clicking the caption text boxes forwards to the picture button beside each one, so both
    ''' behave the same.
    ''' </summary>
    Private Sub txtColors_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtColors.Click
        picColors_Click(picColors, New System.EventArgs())
    End Sub

    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub

    Private Sub txtUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUpdate.Click
        picUpdate_Click(picUpdate, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Hides rather than closes this form, so returning to it raises Activated again and rebuilds
    ''' the screen.
    ''' </summary>
    Private Sub picColors_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picColors.Click
        Me.Hide()
        frmIMSH017.Show()
    End Sub

    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        Me.Hide()
        frmIMSH000.Show()
    End Sub

    Private Sub lstControls_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstControls.SelectedIndexChanged
        On Error Resume Next
        txtMessage.Text = ""
        pszH007Control = Trim(lstControls.Text)
        ' Enabling the color list here is what lets the user go on to pick a color.
        lstColors.Enabled = True
        If (Err.Number) Then
            pszErrorText = "H007-18 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
        End If
    End Sub

    ''' <summary>
    ''' Shows the preview and looks up the chosen color's components for the current language.
    ''' </summary>
    Private Sub lstColors_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstColors.SelectedIndexChanged
        On Error Resume Next
        txtMessage.Text = ""
        pszH007Color = Trim(lstColors.Text)
        txtSample.Visible = True
        lblSample.Visible = True
        picSample.Visible = True
        txtSample.Text = pszH007Color


        ' Update is enabled before the lookup, so it stays enabled even if the color row is not
        ' found.
        txtUpdate.Enabled = True
        picUpdate.Enabled = True

        Call OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub
        pszSQL = "SELECT int_color_red,int_color_green,int_color_blue "
        pszSQL = pszSQL & "FROM tblColors "
        pszSQL = pszSQL & "WHERE cc_language = ? "
        pszSQL = pszSQL & "AND ch_color_desc = ? "
        Dim SelectCommand30 As New OleDbCommand(pszSQL, cn)
        SelectCommand30.Parameters.AddWithValue("@cc_language", If(pszDefaultLanguage, ""))
        SelectCommand30.Parameters.AddWithValue("@ch_color_desc", pszH007Color)
        Dim thisData646 As OleDbDataReader = SelectCommand30.ExecuteReader()
        If (Err.Number) Then
            pszErrorText = "H007-21 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H007-21 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        pintH007Red = 0
        pintH007Green = 0
        pintH007Blue = 0
        ' Only the first matching row is read; for example, a row holding 255, 0 and 0 makes
        ' picSample red.
        If thisData646.HasRows Then
            thisData646.Read()
            ' Values are converted through their text form, so any column type whose text CInt
            ' accepts works.
            pintH007Red = CInt(thisData646.Item(0).ToString)
            pintH007Green = CInt(thisData646.Item(1).ToString)
            pintH007Blue = CInt(thisData646.Item(2).ToString)
        Else
            pszErrorText = "H007-24 color not found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H007-24 " & pszSQL
            WriteDiagnostics()
        End If
        thisData646.Close()
        cn.Close()

        picSample.BackColor = Color.FromArgb(pintH007Red, pintH007Green, pintH007Blue)
    End Sub

    ''' <summary>
    ''' Writes the chosen color into the preference columns for the chosen element, then reloads
    ''' preferences and repaints the form.
    ''' </summary>
    Private Sub picUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picUpdate.Click
        On Error Resume Next
        txtMessage.Text = ""

        Call OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub
        pszSQL = "UPDATE tblUserPreferences SET "
        ' For example, element Labels, color 0, 128, 255 and preference 5 build "UPDATE
        ' tblUserPreferences SET int_label_red = 0,int_label_green = 128,int_label_blue = 255
        ' WHERE ky_preference_id = 5".
        Select Case pszH007Control
            Case "Disabled text", "texto discapacitados"
                pszSQL = pszSQL & "int_disabled_red = " & pintH007Red & ","
                pszSQL = pszSQL & "int_disabled_green = " & pintH007Green & ","
                pszSQL = pszSQL & "int_disabled_blue = " & pintH007Blue
            Case "Enabled text", "texto habilitado"
                pszSQL = pszSQL & "int_enabled_red = " & pintH007Red & ","
                pszSQL = pszSQL & "int_enabled_green = " & pintH007Green & ","
                pszSQL = pszSQL & "int_enabled_blue = " & pintH007Blue
            Case "Form", "Forma"
                pszSQL = pszSQL & "int_backcolor_red = " & pintH007Red & ","
                pszSQL = pszSQL & "int_backcolor_green = " & pintH007Green & ","
                pszSQL = pszSQL & "int_backcolor_blue = " & pintH007Blue
            Case "Labels", "Marbetes"
                pszSQL = pszSQL & "int_label_red = " & pintH007Red & ","
                pszSQL = pszSQL & "int_label_green = " & pintH007Green & ","
                pszSQL = pszSQL & "int_label_blue = " & pintH007Blue
        End Select
        ' The leading space is needed because the last column assignment ends without one.
        pszSQL = pszSQL & " WHERE ky_preference_id = " & pintPreferenceID
        Dim UpdateCommand8 As New OleDbCommand(pszSQL, cn)
        UpdateCommand8.ExecuteNonQuery()
        If (Err.Number) Then
            pszErrorText = "H007-27 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H007-27 " & pszSQL
            WriteDiagnostics()
        Else
            ' On success, update is disabled until another color is chosen.
            picUpdate.Enabled = False
            txtUpdate.Enabled = False
            SetColors()
            txtMessage.Text = "H007-30 Update successful"
        End If
        cn.Close()

        ' Reloads the saved preferences into the globals so SetColors can repaint with them.
        ' SetColors clears txtMessage first, so the update message is saved here and restored
        ' unless SetColors posted its own error.
        Call GetUserPreferences()
        Dim pszH007Message As String = txtMessage.Text
        Call SetColors()
        If txtMessage.Text = "" Then txtMessage.Text = pszH007Message
    End Sub

    ''' <summary>
    ''' A right click opens frmIMSH025 and fills its txtFrom with this form's name and caption.
    ''' </summary>
    Private Sub frmIMSH007_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseClick
        On Error Resume Next
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If (Err.Number) Then
                pszErrorText = "H007-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
            End If
        End If
    End Sub

End Class
