''' <summary>
''' Shows, for one typed date, each nutrient the logged-in user consumed that day, with its time,
''' quantity and glycemic index. Each activation restyles the controls from shared colour values,
''' resets the date to today and empties the list; leaving the date box then validates it, queries
''' the local database through the shared connection and refills the list view. Failures are logged
''' through the shared pszErrorText and WriteDiagnostics with H044 codes. The menu returns to
''' frmIMSH000, a right-click opens frmIMSH025, and closing ends the application.
''' </summary>
Public Class frmIMSH044

    Private Sub frmIMSH044_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        On Error Resume Next

        ' The form takes the size and icon of frmIMSH000 and sits at the screen's top-left corner.
        Me.WindowState = FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon

    End Sub

    Private Sub frmIMSH044_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

        On Error Resume Next

        ' Activated fires each time the form regains focus, so any date typed earlier is replaced
        ' by today and the list is emptied again.
        pszErrorText = "H044-01 activated at = " & Now
        WriteDiagnostics()

        txtMessage.Text = ""

        Me.BackColor = frmIMSH000.BackColor

        lblDate.BackColor = System.Drawing.Color.FromArgb(pintLabelRed,
                                                          pintLabelGreen,
                                                          pintLabelBlue)
        lstNutrients.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed,
                                                               pintEnabledGreen,
                                                               pintEnabledBlue)
        txtDate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed,
                                                          pintEnabledGreen,
                                                          pintEnabledBlue)
        txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed,
                                                          pintEnabledGreen,
                                                          pintEnabledBlue)
        txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed,
                                                             pintDisabledGreen,
                                                             pintDisabledBlue)

        txtDate.Text = Today

        ' ListView.Clear removes columns as well as items, which lets txtDate_LostFocus add its
        ' four columns afresh without doubling them.
        lstNutrients.Clear()

        ' Under On Error Resume Next only the latest error survives to this check.
        If Err.Number <> 0 Then
            pszErrorText = "H044-03 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    Private Sub txtDate_LostFocus(sender As Object, e As EventArgs) Handles txtDate.LostFocus

        Dim cmdGly As System.Data.OleDb.OleDbCommand
        Dim rdrGly As System.Data.OleDb.OleDbDataReader
        Dim ary(4) As String
        Dim lvi As ListViewItem

        On Error Resume Next

        ' Clearing first means a rejected date or a failed query leaves an empty list rather than
        ' rows from the previous date.
        lstNutrients.Clear()
        txtMessage.Text = ""

        If IsDate(txtDate.Text) Then
        Else
            pszErrorText = "H044-06 date must be MM/DD/YYYY"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        OpenLocalDatabaseConnection()

        ' With no connection the sub exits without a message, leaving the list empty.
        If pszDatabaseStatus = "none" Then Exit Sub

        ' Consumed rows are joined to their nutrient and to their shopping list, which limits them
        ' to one user, and common codes of type NU in the chosen language supply the description.
        pszSQL = "SELECT dt_consumed,ch_common_desc,ch_quantity,int_glycemic_index "
        pszSQL = pszSQL & "FROM tblShoppingListNutrients,tblNutrients,tblShoppingLists,tblCommonCodes "
        pszSQL = pszSQL & "WHERE tblShoppingListNutrients.ky_nutrient_id = tblNutrients.ky_nutrient_id "
        pszSQL = pszSQL & "AND tblShoppingListNutrients.ky_shopping_list_id = "
        pszSQL = pszSQL & "tblShoppingLists.ky_shopping_list_id "
        pszSQL = pszSQL & "AND tblShoppingLists.ky_user_id = ? "
        pszSQL = pszSQL & "AND dt_consumed >= ? "
        pszSQL = pszSQL & "AND dt_consumed <= ? "
        pszSQL = pszSQL & "AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_type = 'NU' "
        pszSQL = pszSQL & "AND cc_common_value = cc_nutrition_ingredient "
        pszSQL = pszSQL & "ORDER BY dt_consumed"
        cmdGly = New System.Data.OleDb.OleDbCommand(pszSQL, cn)
        ' OleDb binds ? markers by position, not by name, so these four parameters must stay in
        ' the order user, from, to, language.
        cmdGly.Parameters.AddWithValue("@user_id", pintLoggedUserID)
        ' The range runs from 00:00:00 through 23:59:59 of the entered day.
        cmdGly.Parameters.Add("@from", System.Data.OleDb.OleDbType.Date).Value = CDate(txtDate.Text & " 00:00:00")
        cmdGly.Parameters.Add("@to", System.Data.OleDb.OleDbType.Date).Value = CDate(txtDate.Text & " 23:59:59")
        ' Appending an empty string turns a Nothing language into an empty string instead of a
        ' null parameter.
        cmdGly.Parameters.AddWithValue("@language", pszDefaultLanguage & "")
        rdrGly = cmdGly.ExecuteReader

        ' The error goes to both the log and the message box, but the SQL text only to the log;
        ' the connection is closed because the sub leaves early.
        If Err.Number <> 0 Then

            pszErrorText = "H044-09 " & Err.Number & " " & Err.Description
            WriteDiagnostics()

            txtMessage.Text = pszErrorText

            pszErrorText = "H044-09 " & pszSQL
            WriteDiagnostics()

            cn.Close()

            Exit Sub

        End If

        lstNutrients.Columns.Add("Time", 120, HorizontalAlignment.Right)
        lstNutrients.Columns.Add("Nutrient", 300, HorizontalAlignment.Left)
        lstNutrients.Columns.Add("Quantity", 120, HorizontalAlignment.Right)
        lstNutrients.Columns.Add("Glycemic Index", 160, HorizontalAlignment.Left)

        If rdrGly.HasRows Then

            While rdrGly.Read

                ' All rows fall on one day, so only the short time is shown.
                ary(0) = FormatDateTime(CDate(rdrGly(0).ToString), DateFormat.ShortTime)
                ary(1) = Trim(rdrGly(1).ToString)
                ary(2) = Trim(rdrGly(2).ToString)
                ary(3) = Trim(rdrGly(3).ToString)
                lvi = New ListViewItem(ary)
                lstNutrients.Items.Add(lvi)

                ' The first failing row stops the loop, but rows already added stay in the list.
                If Err.Number <> 0 Then

                    pszErrorText = "H044-12 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()

                    txtMessage.Text = pszErrorText

                    pszErrorText = "H044-12 " & pszSQL
                    WriteDiagnostics()

                    Exit While

                End If

            End While

        Else

            ' An empty result is logged together with the SQL so the filters can be checked.
            pszErrorText = "H044-15 no nutrients consumed on this date "
            WriteDiagnostics()

            txtMessage.Text = pszErrorText

            pszErrorText = "H044-15 " & pszSQL
            WriteDiagnostics()

        End If

        ' The reader is closed before its connection.
        rdrGly.Close()
        cn.Close()

        If Err.Number <> 0 Then
            pszErrorText = "H044-18 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

    Private Sub txtMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub

    Private Sub picMenu_Click(eventSender As Object, eventArgs As EventArgs) Handles picMenu.Click
        ' Hiding rather than closing keeps this form alive and avoids the Closing handler, which
        ' ends the application.
        Me.Hide()
        frmIMSH000.Show()
    End Sub

    Private Sub frmIMSH044_Closing(eventSender As Object, eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The cancel flag is saved before EndTheApp and written back afterwards, so the close goes
        ' ahead unless it was already cancelled.
        Dim Cancel As Short = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub frmIMSH044_MouseClick(
    sender As Object,
    e As System.Windows.Forms.MouseEventArgs
    ) Handles Me.MouseClick

        On Error Resume Next

        ' The form's MouseClick fires only on its own surface, not on its child controls;
        ' frmIMSH025 is told which form and caption it was opened from.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H044-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If

    End Sub

End Class
