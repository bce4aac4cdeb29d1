' Shows one student pain report, chosen by the ID already in txtStudentPainID, and lets the user
' change its start, duration, location and severity, or delete it. Each time the form is activated
' it reloads the report from tblStudentPains and refills the severity and location lists from
' tblCommonCodes. Beside each list it keeps an array of codes, so a selected description maps back
' to its stored code. The selection handlers copy that code into the form-level fields, and the
' update writes those fields, with the checked date and duration, back to the same row. Every
' handler runs under On Error Resume Next and checks Err.Number after risky steps, logging a coded
' message through WriteDiagnostics and showing it in txtMessage.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports VB = Microsoft.VisualBasic

Public Class frmIMSH051
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared row counter for both list loops in Activated; it is reset to 0 before each loop, so
    ''' it ends equal to the number of codes read.
    ''' </summary>
    Private pintH051Index As Integer                                'list index

    ''' <summary>
    ''' Holds codes, not descriptions, which the update writes to cc_pain_location and
    ''' cc_pain_level; set from the record on activation and replaced when the user picks a list
    ''' entry.
    ''' </summary>
    Dim pszH051PainLocation As String
    Dim pszH051PainSeverity As String
    ''' <summary>
    ''' Element i holds the code whose description is list item i, so the arrays must grow in the
    ''' same loop that adds the list items.
    ''' </summary>
    Dim arrPainLocations() As String
    Dim arrPainSeverities() As String

    ''' <summary>
    ''' Places the form at the top-left corner with the same size and icon as frmIMSH000.
    ''' </summary>
    Private Sub frmIMSH051_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        On Error Resume Next

        WindowState = System.Windows.Forms.FormWindowState.Normal
        Top = 0
        Left = 0
        Width = frmIMSH000.Width
        Height = frmIMSH000.Height
        Icon = frmIMSH000.Icon

    End Sub
	
	''' <summary>
	''' Runs on every activation, not just the first, so returning to this form reloads the current
	''' report and rebuilds both lists from scratch. The steps must stay in this order: the record
	''' puts raw codes into txtLocation and txtSeverity, and the list loops later replace those
	''' codes with descriptions.
	''' </summary>
	Private Sub frmIMSH051_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        On Error Resume Next

        pszErrorText = "H051-001 activated at  " & Now
        WriteDiagnostics()

        WindowState = System.Windows.Forms.FormWindowState.Normal
        txtMessage.Text = ""
        Me.BackColor = frmIMSH000.BackColor
        ' Labels take the label colour, the two lists and the editable boxes and buttons take the
        ' enabled colour, and display-only boxes take the disabled colour.
        lblDuration.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblLocation.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblMinutes.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblName.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblSeverity.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblStartDate.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblStartTime.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblStudentID.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)

        lstLocations.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lstSeverities.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        txtLocation.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtSeverity.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtStudentID.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtStudentName.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        txtDelete.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtDuration.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtStartDate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtStartTime.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtUpdate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        Dim cmd As OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader

        ' Clearing the items before the arrays are rebuilt keeps item indexes and array indexes
        ' aligned; without it, each activation would append another copy of every description.
        lstLocations.Items.Clear()
        lstSeverities.Items.Clear()

        ' If no connection can be opened, the form keeps whatever values it showed before.
        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub

        pszSQL = "SELECT dt_start,int_duration,cc_pain_location,cc_pain_level "
        pszSQL = pszSQL & "FROM tblStudentPains "
        pszSQL = pszSQL & "WHERE ky_student_pain_id = ?"

        cmd = New OleDb.OleDbCommand(pszSQL, cn)
        ' A non-numeric ID makes CInt fail; On Error Resume Next carries on, and the Err.Number
        ' check below reports it as H051-03.
        cmd.Parameters.AddWithValue("?", CInt(txtStudentPainID.Text))
        dr = cmd.ExecuteReader()

        If Err.Number <> 0 Then
            pszErrorText = "H051-03 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H051-03 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        'get student pain and populate fields
        If dr.HasRows Then
            ' Only the first returned row is read; its single dt_start value feeds both the date
            ' box and the time box.
            dr.Read()
            ' Date and time are shown separately in the short formats of the current culture, and
            ' the update later joins them with a space, so the two boxes must parse together.
            txtStartDate.Text = FormatDateTime(CDate(dr.Item(0).ToString), DateFormat.ShortDate)
            txtStartTime.Text = FormatDateTime(CDate(dr.Item(0).ToString), DateFormat.ShortTime)
            txtDuration.Text = dr.Item(1).ToString
            txtLocation.Text = Trim(dr.Item(2).ToString)
            ' The raw code is kept here as well as in the text box, because the text box is later
            ' overwritten with a description while the update still needs the code.
            pszH051PainLocation = Trim(dr.Item(2).ToString)
            txtSeverity.Text = Trim(dr.Item(3).ToString)
            pszH051PainSeverity = Trim(dr.Item(3).ToString)
            ' A report is loaded, so Update and Delete work again after an earlier delete.
            picUpdate.Enabled = True
            txtUpdate.Enabled = True
            picDelete.Enabled = True
            txtDelete.Enabled = True
            If Err.Number <> 0 Then
                pszErrorText = "H051-06 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                pszErrorText = "H051-06 " & pszSQL
                WriteDiagnostics()
                dr.Close()
                cn.Close()
                Exit Sub
            End If
        Else
            ' With no matching row, the lists are not filled and Update and Delete keep their
            ' previous enabled state.
            pszErrorText = "H051-09 student pain entry not found"
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H051-09 " & pszSQL
            WriteDiagnostics()
            dr.Close()
            cn.Close()
            Exit Sub
        End If

        ' The reader is closed before cn runs the next command, since a connection serves one open
        ' reader at a time.
        dr.Close()

        'populate pain severity list
        pszSQL = "SELECT cc_common_value,ch_common_desc FROM tblCommonCodes "
        ' Loads only severity codes ('PS') in the default language, skips the 'AA' value and
        ' orders by code.
        pszSQL = pszSQL & "WHERE cc_common_type = 'PS' AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        pszSQL = pszSQL & "ORDER BY cc_common_value"

        cmd = New OleDb.OleDbCommand(pszSQL, cn)
        ' If(x, "") passes an empty string when pszDefaultLanguage is Nothing, so the parameter
        ' always has a value.
        cmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        dr = cmd.ExecuteReader()

        If Err.Number <> 0 Then
            pszErrorText = "H051-12 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H051-12 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        pintH051Index = 0

        If dr.HasRows Then
            Do While dr.Read()
                ' ReDim Preserve grows the array by one slot per row and keeps earlier codes;
                ' after three rows it holds indexes 0 to 2, matching list items 0 to 2.
                ReDim Preserve arrPainSeverities(pintH051Index)
                arrPainSeverities(pintH051Index) = dr.Item(0).ToString
                lstSeverities.Items.Add(Trim(dr.Item(1).ToString))
                ' The box still holds the stored code from the record, so when a row's code equals
                ' it, the box switches to that row's description; a stored code with no matching
                ' row stays shown as the raw code.
                If Trim(txtSeverity.Text) = Trim(dr.Item(0).ToString) Then
                    txtSeverity.Text = Trim(dr.Item(1).ToString)
                End If
                pintH051Index = pintH051Index + 1
                If Err.Number <> 0 Then
                    pszErrorText = "H051-15 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H051-15 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            ' An empty code list is reported but does not stop the load; the location list is
            ' still filled.
            pszErrorText = "H051-18 no PS common codes found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H051-18 " & pszSQL
            WriteDiagnostics()
        End If

        dr.Close()

        'populate pain location list
        pszSQL = "SELECT cc_common_value,ch_common_desc FROM tblCommonCodes "
        pszSQL = pszSQL & "WHERE cc_common_type = 'PL' AND cc_language = ? "
        pszSQL = pszSQL & "AND cc_common_value <> 'AA' "
        pszSQL = pszSQL & "ORDER BY cc_common_value"

        cmd = New OleDb.OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("?", If(pszDefaultLanguage, ""))
        dr = cmd.ExecuteReader()

        If Err.Number <> 0 Then
            pszErrorText = "H051-21 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H051-21 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If

        ' Uses the same pattern as the severity list, for location codes ('PL'), with the counter
        ' restarted so arrPainLocations starts at index 0.
        pintH051Index = 0

        If dr.HasRows Then
            Do While dr.Read()
                ReDim Preserve arrPainLocations(pintH051Index)
                arrPainLocations(pintH051Index) = dr.Item(0).ToString
                lstLocations.Items.Add(Trim(dr.Item(1).ToString))
                If Trim(txtLocation.Text) = Trim(dr.Item(0).ToString) Then
                    txtLocation.Text = Trim(dr.Item(1).ToString)
                End If
                pintH051Index = pintH051Index + 1
                If Err.Number <> 0 Then
                    pszErrorText = "H051-24 " & Err.Number & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    pszErrorText = "H051-24 " & pszSQL
                    WriteDiagnostics()
                    Exit Do
                End If
            Loop
        Else
            pszErrorText = "H051-27 no PL common codes found "
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H051-27 " & pszSQL
            WriteDiagnostics()
        End If

        dr.Close()

        ' The connection is closed here only after both lists are built; the earlier exits close
        ' it themselves.
        cn.Close()
        If Err.Number <> 0 Then
            pszErrorText = "H051-30 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            Exit Sub
        End If

    End Sub
	
	
	''' <summary>
	''' Runs whenever the selection changes, including when Items.Clear in Activated drops a
	''' selection. A SelectedIndex of -1, or an array not yet built, makes the lookup fail; the
	''' failure is logged as H051-33 and pszH051PainLocation keeps its previous value.
	''' </summary>
	Private Sub lstLocations_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstLocations.SelectedIndexChanged

        On Error Resume Next

        txtMessage.Text = ""
        txtLocation.Text = Trim(lstLocations.Text)
        ' The list index is used directly as the array index, which holds only while both were
        ' built in the same loop.
        pszH051PainLocation = arrPainLocations(lstLocations.SelectedIndex)
        If Err.Number <> 0 Then
            pszErrorText = "H051-33 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            Exit Sub
        End If
    End Sub
	''' <summary>
	''' Mirrors the location handler for severity; a failed lookup is logged as H051-36.
	''' </summary>
	Private Sub lstSeverities_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstSeverities.SelectedIndexChanged

        On Error Resume Next

        txtMessage.Text = ""
        txtSeverity.Text = Trim(lstSeverities.Text)
        pszH051PainSeverity = arrPainSeverities(lstSeverities.SelectedIndex)
        If Err.Number <> 0 Then
            pszErrorText = "H051-36 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            Exit Sub
        End If
    End Sub
	
	''' <summary>
	''' EndTheApp runs whenever this form closes; the Cancel flag read before the call is written
	''' back afterwards.
	''' </summary>
	Private Sub frmIMSH051_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		Dim Cancel As Boolean = eventArgs.Cancel
		EndTheApp()
        eventArgs.Cancel = Cancel
	End Sub

    ''' <summary>
    ''' The text captions forward to the picture-button handlers, so each caption and its picture
    ''' act as one button.
    ''' </summary>
    Private Sub txtDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDelete.Click
        picDelete_Click(picDelete, New System.EventArgs())
    End Sub
    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub

    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
        picPrior_Click(picPrior, New System.EventArgs())
    End Sub
    Private Sub txtUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUpdate.Click
        picUpdate_Click(picUpdate, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Deletes the row for the ID in txtStudentPainID.
    ''' </summary>
    Private Sub picDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picDelete.Click

        'delete student incidence using parameter student pain id

        Dim cmd As OleDb.OleDbCommand

        On Error Resume Next

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub

        pszSQL = "DELETE FROM tblStudentPains WHERE ky_student_pain_id = ?"
        cmd = New OleDb.OleDbCommand(pszSQL, cn)
        cmd.Parameters.AddWithValue("?", CInt(txtStudentPainID.Text))
        cmd.ExecuteNonQuery()
        If Err.Number <> 0 Then
            pszErrorText = "H051-39 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H051-39 " & pszSQL
            WriteDiagnostics()
        Else
            ' After a successful delete, Update and Delete are disabled so the removed ID cannot
            ' be written or deleted again; Activated enables them again once it finds a record.
            picUpdate.Enabled = False
            txtUpdate.Enabled = False
            picDelete.Enabled = False
            txtDelete.Enabled = False
            txtMessage.Text = "H051-42 Delete successful"
        End If
        cn.Close()
    End Sub
    ''' <summary>
    ''' Hides this form rather than closing it, so Closing and EndTheApp do not run; the same holds
    ''' for Prior below.
    ''' </summary>
    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        Me.Hide()
        frmIMSH000.Show()
    End Sub

    ''' <summary>
    ''' Returns to frmIMSH049.
    ''' </summary>
    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
        Me.Hide()
        frmIMSH049.Show()
    End Sub
	
	''' <summary>
	''' Checks duration and start before opening the connection, so a rejected entry never reaches
	''' the database; each failed check shows its message and stops.
	''' </summary>
	Private Sub picUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picUpdate.Click
		
		Dim cmd As OleDb.OleDbCommand
		
		Dim pintStudentPainDuration As Integer
        Dim pintMinutes As Integer
        Dim pszStartDateTime As String

		' update Student Pain record in database
		
		On Error Resume Next

        pszErrorText = "H051-45 Updating Student Pain ID = " & txtStudentPainID.Text
        WriteDiagnostics()
        ' Duration is whole minutes from 1 to 1440. IsNumeric accepts decimals and CInt rounds
        ' them: "90.6" becomes 91 and passes, "0" fails with H051-48, and "1500" fails with
        ' H051-51.
        If (IsNumeric(txtDuration.Text)) Then
            pintStudentPainDuration = CInt(txtDuration.Text)
            If pintStudentPainDuration < 1 Then
                pszErrorText = "H051-48 duration must be greater than 0"
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                Exit Sub
            End If
            If pintStudentPainDuration > 1440 Then
                pszErrorText = "H051-51 duration must be less than or equal to 1440 (24 hours)"
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                Exit Sub
            End If
        Else
            pszErrorText = "H051-54 duration must be numeric"
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        ' The two boxes are joined with a space and parsed as one value, so the string checked by
        ' IsDate is the same one stored below.
        pszStartDateTime = Trim(txtStartDate.Text) & " " & Trim(txtStartTime.Text)
        If IsDate(pszStartDateTime) Then
            'ok could mean past or future
        Else
            pszErrorText = "H051-57 Start date should be MM/DD/YYYY and start time should be hh:mm"
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        ' Counts minutes from start to now; a start in a later minute than the current one gives a
        ' negative count and is rejected, while a start earlier today gives a positive count.
        pintMinutes = DateDiff(DateInterval.Minute, CDate(pszStartDateTime), Now())
        If pintMinutes < 0 Then
            pszErrorText = "H051-60 Start date and time should be in the past"
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        OpenLocalDatabaseConnection()
        If pszDatabaseStatus = "none" Then Exit Sub


        ' OleDb binds ? placeholders by position, not by name, so the parameters below must be
        ' added in exactly this order: start, duration, location, level, ID.
        pszSQL = "UPDATE tblStudentPains SET dt_start = ?,"
		pszSQL = pszSQL & "int_duration = ?,"
		pszSQL = pszSQL & "cc_pain_location = ?,"
		pszSQL = pszSQL & "cc_pain_level = ? "
		pszSQL = pszSQL & "WHERE ky_student_pain_id = ?"

		cmd = New OleDb.OleDbCommand(pszSQL, cn)
		cmd.Parameters.AddWithValue("?", CDate(pszStartDateTime))
		cmd.Parameters.AddWithValue("?", pintStudentPainDuration)
		' The code fields are Nothing until a record has set them; If(x, "") then writes an empty
		' string instead.
		cmd.Parameters.AddWithValue("?", If(pszH051PainLocation, ""))
		cmd.Parameters.AddWithValue("?", If(pszH051PainSeverity, ""))
		cmd.Parameters.AddWithValue("?", CInt(txtStudentPainID.Text))
		' pintMinutes is reused to hold the number of affected rows; the success message below
		' does not depend on it.
		pintMinutes = cmd.ExecuteNonQuery()

		If Err.Number <> 0 Then
            pszErrorText = "H051-63 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            pszErrorText = "H051-63 " & pszSQL
            WriteDiagnostics()
		Else
            pszErrorText = "H051-66 Update successful"
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
        End If
        cn.Close()
	End Sub


    ''' <summary>
    ''' A right-click on the form's own surface passes this form's Name and caption to
    ''' frmIMSH025.txtFrom and shows that form; clicks on child controls do not reach this handler.
    ''' </summary>
    Private Sub frmIMSH051_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        'detect right mouse click
        On Error Resume Next
        If e.Button = MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H051-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub

End Class
