' Lists the common code types for the default language and the forms that use each one, reading
' both from the local database through the shared connection cn. Each time the form is activated
' it opens cn, fills the type list and a form-and-type list from two queries, and closes cn again.
' Picking a type reopens cn and fills the where-used list. All three paths share the module-level
' pszSQL, pszErrorText and pszDatabaseStatus, and log through WriteDiagnostics. Errors are trapped
' with On Error Resume Next and found by testing Err.Number after each step.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Public Class frmIMSH027
    Inherits System.Windows.Forms.Form
    ' IMSH027 lists forms where a common code type is used.
    Private Sub frmIMSH027_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Errors are ignored here, so a failure while copying the main form's size or icon never
        ' stops the form from loading.
        On Error Resume Next

        WindowState = System.Windows.Forms.FormWindowState.Normal
        ' The form sits at the top-left corner with the same size and icon as frmIMSH000, so each
        ' screen covers the same area.
        Top = 0
        Left = 0
        Width = frmIMSH000.Width
        Height = frmIMSH000.Height
        Icon = frmIMSH000.Icon

    End Sub
    ''' <summary>
    ''' Activated fires every time the form gains focus, so every list is rebuilt from the database
    ''' each time; the Clear calls below stop rows from piling up.
    ''' </summary>
    Private Sub frmIMSH027_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' shows the common codes used in forms

        Dim intPos As Integer
        Dim pszFormNumber As String
        Dim rdrIMSH027 As OleDbDataReader
        Dim cmdIMSH027 As OleDbCommand
        Dim arrFields(2) As String
        Dim lstListItem As System.Windows.Forms.ListViewItem

        On Error Resume Next

        pszErrorText = "H027-01 activated at  " + Now
        WriteDiagnostics()

        WindowState = System.Windows.Forms.FormWindowState.Normal

        txtMessage.Text = ""

        BackColor = frmIMSH000.BackColor
        lblCommonCodeTypes.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblFormsAndTypes.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblFormsWhereUsed.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lstCommonCodeTypes.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstFormsTypes.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        lstFormsWhereUsed.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        ' On a ListView, Clear removes the columns as well as the items, so the Columns.Add calls
        ' further down do not add duplicate headers on a later activation; the where-used list
        ' only has its items cleared.
        lstCommonCodeTypes.Clear()
        lstFormsTypes.Clear()
        lstFormsWhereUsed.Items.Clear()

        OpenLocalDatabaseConnection()

        ' OpenLocalDatabaseConnection reports "none" when no connection could be made; the lists
        ' are then left empty with no message.
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        ' load all the common code types 

        pszSQL = "SELECT ch_common_desc,cc_common_type FROM tblCommonCodes "
        ' Only rows whose cc_common_value is 'AA' are read, and their description is shown for
        ' each type; the ? placeholder is filled by the single positional parameter below.
        pszSQL = pszSQL + "WHERE cc_common_value = 'AA' AND cc_language = ? "
        pszSQL = pszSQL + "ORDER BY ch_common_desc"

        cmdIMSH027 = New OleDbCommand(pszSQL, cn)
        ' OleDb binds parameters by position, not by name; If(..., "") passes an empty string when
        ' no default language is set.
        cmdIMSH027.Parameters.AddWithValue("@language", If(pszDefaultLanguage, ""))
        rdrIMSH027 = cmdIMSH027.ExecuteReader()

        ' Because errors are resumed, a failed ExecuteReader is only noticed here; the connection
        ' is closed and the routine stops before the reader is used.
        If Err.Number <> 0 Then
            pszErrorText = "H027-03 " + CStr(Err.Number) + " " + Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H027-03 " + pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        ' Set column headers for the listview

        lstCommonCodeTypes.Columns.Add("Description", 240, System.Windows.Forms.HorizontalAlignment.Left)
        lstCommonCodeTypes.Columns.Add("Type", 50, System.Windows.Forms.HorizontalAlignment.Left)

        ' Each row becomes a two-column item, description then type code; the selection handler
        ' reads the type code back from column 1.
        If rdrIMSH027.HasRows Then
            Do While rdrIMSH027.Read()
                arrFields(0) = Trim(rdrIMSH027.Item(0).ToString)
                arrFields(1) = Trim(rdrIMSH027.Item(1).ToString)
                lstListItem = New System.Windows.Forms.ListViewItem(arrFields)
                lstCommonCodeTypes.Items.Add(lstListItem)

                ' Err is checked after each item, so the first failure stops the loop but keeps
                ' the rows already added.
                If Err.Number <> 0 Then
                    pszErrorText = "H027-06 " + CStr(Err.Number) + " " + Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H027-06 " + pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            ' An empty result is not treated as an error, but it is still logged and shown in
            ' txtMessage.
            pszErrorText = "H027-09 no common codes with value = AA found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H027-09 " + pszSQL
            WriteDiagnostics()
        End If

        ' The reader must be closed before the next command runs on cn, because the connection
        ' carries only one open data reader at a time.
        rdrIMSH027.Close()

        ' load the form and port mask type

        pszSQL = "SELECT ch_form_number,ch_common_desc "
        pszSQL = pszSQL + "FROM tblCommonCodes,tblFormsCommonCodes "
        pszSQL = pszSQL + "WHERE cc_common_value = 'AA' AND cc_language = ? "
        ' The join on cc_common_type gives one row for each pairing of a form with a type that has
        ' an 'AA' description.
        pszSQL = pszSQL + "AND tblCommonCodes.cc_common_type = tblFormsCommonCodes.cc_common_type "
        pszSQL = pszSQL + "ORDER BY ch_form_number,ch_common_desc"

        cmdIMSH027 = New OleDbCommand(pszSQL, cn)
        cmdIMSH027.Parameters.AddWithValue("@language", If(pszDefaultLanguage, ""))
        rdrIMSH027 = cmdIMSH027.ExecuteReader()

        If Err.Number <> 0 Then
            pszErrorText = "H027-12 " + CStr(Err.Number) + " " + Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H027-12 " + pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        lstFormsTypes.Columns.Add("Form", 60, System.Windows.Forms.HorizontalAlignment.Left)
        lstFormsTypes.Columns.Add("Type", 180, System.Windows.Forms.HorizontalAlignment.Left)

        If rdrIMSH027.HasRows Then
            Do While rdrIMSH027.Read()
                pszFormNumber = Trim(rdrIMSH027.Item(0).ToString)
                ' Mid keeps characters 7 to 10 of the form number; for example "ABCDEF1234XY"
                ' becomes "1234". A number shorter than 7 characters gives an empty string.
                pszFormNumber = VB.Mid(pszFormNumber, 7, 4)
                arrFields(0) = pszFormNumber

                arrFields(1) = Trim(rdrIMSH027.Item(1).ToString)
                lstListItem = New System.Windows.Forms.ListViewItem(arrFields)
                lstFormsTypes.Items.Add(lstListItem)

                If Err.Number <> 0 Then
                    pszErrorText = "H027-15 " + CStr(Err.Number) + " " + Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H027-15 " + pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            pszErrorText = "H027-18 no forms common codes found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H027-18 " + pszSQL
            WriteDiagnostics()
        End If

        rdrIMSH027.Close()

        ' The connection is only held while loading; each handler opens it again when it needs it.
        cn.Close()

        ' Err is never reset in this routine, so an error already logged above is logged again
        ' here under H027-21.
        If Err.Number <> 0 Then
            pszErrorText = "H027-21 " + CStr(Err.Number) + " " + Err.Description
            WriteDiagnostics()
        End If
    End Sub
    ''' <summary>
    ''' SelectedIndexChanged also fires when the selection is cleared, so the count check below
    ''' skips the lookup then.
    ''' </summary>
    Private Sub lstCommonCodeTypes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCommonCodeTypes.SelectedIndexChanged
        ' shows the forms where a common code type is used.

        Dim pszCommonCodeType As String
        Dim rdrIMSH027 As OleDbDataReader
        Dim cmdIMSH027 As OleDbCommand

        On Error Resume Next
        If lstCommonCodeTypes.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' Column 1 holds the type code that Activated put in each item's second field.
        pszCommonCodeType = lstCommonCodeTypes.SelectedItems(0).SubItems.Item(1).Text

        txtMessage.Text = ""

        OpenLocalDatabaseConnection()

        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If

        ' load the forms where common code type is used

        pszSQL = "SELECT ch_form_number "
        pszSQL = pszSQL + "FROM tblFormsCommonCodes "
        ' The selected type code is the only parameter, matched exactly against
        ' tblFormsCommonCodes.
        pszSQL = pszSQL + "WHERE cc_common_type = ? "
        pszSQL = pszSQL + "ORDER BY ch_form_number"

        cmdIMSH027 = New OleDbCommand(pszSQL, cn)
        cmdIMSH027.Parameters.AddWithValue("@type", If(pszCommonCodeType, ""))
        rdrIMSH027 = cmdIMSH027.ExecuteReader()

        If Err.Number <> 0 Then
            pszErrorText = "H027-24 " + CStr(Err.Number) + " " + Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H027-24 " + pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        ' The old list is cleared only after the query succeeds, so a failed query leaves the
        ' previous type's forms on screen.
        lstFormsWhereUsed.Items.Clear()

        If rdrIMSH027.HasRows Then
            Do While rdrIMSH027.Read()
                ' Form numbers are shown in full here, unlike the shortened four characters in
                ' lstFormsTypes.
                lstFormsWhereUsed.Items.Add(Trim(rdrIMSH027.Item(0).ToString))

                If Err.Number <> 0 Then
                    pszErrorText = "H027-27 " + CStr(Err.Number) + " " + Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H027-27 " + pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            ' The message names the type code so the user can see which selection found no forms.
            pszErrorText = "H027-30 no forms found using the common code " + pszCommonCodeType
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H027-30 " + pszSQL
            WriteDiagnostics()
        End If

        rdrIMSH027.Close()

        cn.Close()

        If Err.Number <> 0 Then
            pszErrorText = "H027-33 " + CStr(Err.Number) + " " + Err.Description
            WriteDiagnostics()
        End If
    End Sub
    Private Sub frmIMSH027_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Cancel is copied out and written back unchanged, so closing this form is never cancelled
        ' here and EndTheApp decides how the application shuts down.
        Dim Cancel As Short = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub
    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        ' Clicking the text caption does the same as clicking its picture, so both go through one
        ' navigation path.
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub
    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
        picPrior_Click(picPrior, New System.EventArgs())
    End Sub
    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click

        ' Hide keeps this form instance alive, so showing it again raises Activated and reloads
        ' its lists.
        Hide()
        frmIMSH000.Show()

    End Sub
    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click

        Hide()
        frmIMSH026.Show()

    End Sub
    ''' <summary>
    ''' A right-click on the form background opens frmIMSH025, with this form's name and caption
    ''' placed in its txtFrom box.
    ''' </summary>
    Private Sub frmIMSH027_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick

        On Error Resume Next

        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Name + " " + Text.ToString
            frmIMSH025.Show()

            ' Errors from opening frmIMSH025 are only written to the diagnostics log and are not
            ' shown in txtMessage.
            If Err.Number <> 0 Then
                pszErrorText = "H027-96 " + CStr(Err.Number) + " " + Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub
End Class
