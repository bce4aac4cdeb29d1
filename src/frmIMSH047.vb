' Lists the days of a chosen month and year that have no rows in tblDiaries. On activation the
' form restyles its controls from shared colour values, resets the month and year to today, and
' fills the year and month pick lists. List selections update the month and year fields that the
' process button reads. Processing builds one date string per day of the month, blanks each day
' the local database reports, and shows what remains in lstMissing. Errors are trapped with On
' Error Resume Next and logged through WriteDiagnostics with H047 codes.
Option Strict Off
Option Explicit On
Imports System.ComponentModel
Imports System.Data.OleDb
Partial Public Class frmIMSH047
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loop counter shared by several handlers, and reused in picProcess_Click as an array slot.
    ''' </summary>
    Dim pintH047Index As Integer
    ''' <summary>
    ''' Selected month, 1 to 12. It is set on activation, changed by lstMonths and read by
    ''' picProcess_Click.
    ''' </summary>
    Dim pintH047Month As Integer
    Dim pintH047Year As Integer

    Private Sub frmIMSH047_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        ' Size and icon are copied from frmIMSH000 so this form fills the same area.
        Me.Width = My.Forms.frmIMSH000.Width
        Me.Height = My.Forms.frmIMSH000.Height
        Me.Icon = My.Forms.frmIMSH000.Icon

    End Sub

    Private Sub frmIMSH047_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        On Error Resume Next
        pszErrorText = "H046-01 activated at = " & Now
        WriteDiagnostics()

        Me.txtMessage.Text = ""

        'Form Background
        Me.BackColor = My.Forms.frmIMSH000.BackColor

        'Labels
        Me.lblDiaryMonth.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblDiaryYear.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblMissingDays.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)

        'Command Buttons & Text Boxes
        Me.txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        Me.txtProcess.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        Me.lstMonths.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        Me.lstYears.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

        Me.txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtMonth.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtYear.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        ' Every activation resets the selection to the current month and year, discarding any
        ' earlier choice.
        pintH047Month = Month(Now)
        pintH047Year = Year(Now)

        Me.lstMissing.Items.Clear()
        Me.lstMonths.Items.Clear()
        Me.lstYears.Items.Clear()

        Me.txtYear.Text = pintH047Year
        ' Years are listed newest first: the current year Y, then Y-1, Y-2 and Y-3.
        For pintH047Index = 0 To 3
            Me.lstYears.Items.Add(pintH047Year - pintH047Index)
        Next pintH047Index

        Me.txtMonth.Text = MonthName(pintH047Month, False)
        For pintH047Index = 1 To 12
            Me.lstMonths.Items.Add(MonthName(pintH047Index, False))
        Next pintH047Index

        ' Because of Resume Next, a failure anywhere above is reported only here, and only the
        ' last error is shown.
        If Err.Number <> 0 Then
            pszErrorText = "H047-03 " & Err.Number & " " & Err.Description
            Me.txtMessage.Text = pszErrorText
            WriteDiagnostics()
        End If
    End Sub

    Private Sub lstYears_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstYears.SelectedIndexChanged
        On Error Resume Next
        txtYear.Text = Trim(Me.lstYears.Text)
        ' If the list text is not numeric, CInt fails, the error is logged and the year keeps its
        ' old value.
        pintH047Year = CInt(Me.lstYears.Text)
        If Err.Number <> 0 Then
            pszErrorText = "H047-06 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    Private Sub lstMonths_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstMonths.SelectedIndexChanged
        On Error Resume Next
        Me.txtMonth.Text = Trim(Me.lstMonths.Text)
        ' The month number comes from the list position, because names were added January to
        ' December at indexes 0 to 11. For example, index 2 gives month 3.
        pintH047Month = Me.lstMonths.SelectedIndex + 1
        If Err.Number <> 0 Then
            pszErrorText = "H047-09 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

	Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        ' Clicking the text box runs the same handler as clicking the picture.
        Call picMenu_Click(picMenu, New System.EventArgs())
	End Sub

	Private Sub txtProcess_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtProcess.Click
        Call picProcess_Click(picProcess, New System.EventArgs())
	End Sub

	Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        ' The form is hidden rather than closed, because closing ends the application.
        Me.Hide()
        frmIMSH000.Show()
	End Sub

    Private Sub picProcess_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picProcess.Click
        Dim pszFirstDate As String
        Dim pszLastDate As String
        Dim pintDays As Integer
        ' Indexes run 0 to 31, and day d is kept at slot d-1.
        Dim pszDates(31) As String
        On Error Resume Next
        pszFirstDate = pintH047Month & "/1/" & pintH047Year
        ' For short months these slots stay empty, so the display loop skips them.
        pszDates(30) = ""
        pszDates(29) = ""
        pszDates(28) = ""
        pintDays = DateTime.DaysInMonth(pintH047Year, pintH047Month)
        ' Slot 0 holds "m/1/yyyy". Later slots hold the Date from DateAdd turned into text, so
        ' their format follows system date settings.
        For pintH047Index = 1 To pintDays
            pszDates(pintH047Index - 1) = pszFirstDate
            pszFirstDate = DateAdd(DateInterval.Day, 1, CDate(pszFirstDate))
        Next pintH047Index
        ' The query runs from midnight on day 1 up to, but not including, midnight on day
        ' 1 of the next month.
        pszFirstDate = pintH047Month & "/01/" & pintH047Year & " 00:00:00"
        ' December rolls over to January of the next year. For example, month 12 of year Y ends at
        ' 01/01/Y+1.
        If pintH047Month < 12 Then
            pszLastDate = pintH047Month + 1 & "/01/" & pintH047Year & " 00:00:00"
        Else
            pszLastDate = "01/01/" & pintH047Year + 1 & " 00:00:00"
        End If
        Call OpenLocalDatabaseConnection()
        ' With no connection the handler leaves without changing lstMissing.
        If pszDatabaseStatus = "none" Then
            Exit Sub
        End If
        ' The # delimiters mark Access date literals, written month first.
        pszSQL = "SELECT DISTINCT(dt_diary) AS szDate FROM tblDiaries "
        pszSQL = pszSQL & "WHERE dt_diary >= #" & pszFirstDate & "# "
        pszSQL = pszSQL & "AND dt_diary < #" & pszLastDate & "# "
        pszSQL = pszSQL & "GROUP BY dt_diary ORDER BY dt_diary "
        Dim SelectCommand As OleDbCommand = New OleDbCommand(pszSQL, cn)
        Dim DatumReader As OleDbDataReader
        DatumReader = SelectCommand.ExecuteReader
        If Err.Number <> 0 Then
            pszErrorText = "H047-12 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            Me.txtMessage.Text = pszErrorText
            pszErrorText = "H047-12 " & pszSQL
            WriteDiagnostics()
            cn.Close()
            Exit Sub
        End If
        If DatumReader.HasRows Then
            Do While DatumReader.Read
                ' The day number of each returned date, minus one, picks the slot to blank. For
                ' example, a diary dated the 5th clears pszDates(4), so that day is not listed as
                ' missing.
                pintH047Index = DateAndTime.Day(DatumReader.Item(0).ToString) - 1
                pszDates(pintH047Index) = ""
            Loop
        End If
        DatumReader.Close()
        cn.Close()
        Me.lstMissing.Items.Clear()
        ' Slots 0 to 30 cover days 1 to 31, and empty slots are skipped.
        For pintH047Index = 0 To 30
            If Len(Trim(pszDates(pintH047Index))) > 0 Then
                Me.lstMissing.Items.Add(pszDates(pintH047Index))
            End If
        Next pintH047Index
        If Err.Number <> 0 Then
            pszErrorText = "H047-15 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

	Private Sub frmIMSH047_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		' The Cancel flag is read and written back unchanged, so EndTheApp runs on every close.
		Dim Cancel As Boolean = eventArgs.Cancel
		Call EndTheApp()
		eventArgs.Cancel = Cancel
	End Sub

    Private Sub frmIMSH047_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        On Error Resume Next
        ' A right click opens frmIMSH025, with this form's name and caption placed in txtFrom.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H047-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub

End Class
