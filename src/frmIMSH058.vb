' Shows the current database file, version and date, and on request retires the newest active 'PR'
' row in tblVersions and inserts a successor whose version is the old one advanced by one build.
' Activated copies the global database values into the display fields each time the form is shown.
' picUpdate_Click runs the queries over the shared connection cn and, on success, writes the new
' version and date back into those globals so the next activation shows them. Errors are trapped
' with On Error Resume Next, checked through Err.Number, logged by WriteDiagnostics under an H058
' code and echoed in txtMessage.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Public Class frmIMSH058
	Inherits System.Windows.Forms.Form
	'============================================================================
	' PROGRAM:
	'    frmIMSH058 (Update Database Version)
	'
	' DESCRIPTION:
	'        This screen is used update the database version.
	'
	' INPUT:
	'    None.
	'
	' RETURN:
	'    None.
	'
	' Revision History:
	'       28 Oct 2005 - Original code.
	'    17 Dec 2009 (Release 1.1.1.1) -- Simplify database version number
	'       20 Dec 2009 (Release 1.1.1.6) -- Set row to unique when starting
    '	09 Jan 2011 (Release 1.2.2.7) -- Standardize exception handling

	'============================================================================
	
	Dim pszH058OldDate As String
	Dim pszH058OldVersion As String

	
	''' <summary>
	''' Places the form at the top-left corner and copies the size and icon of frmIMSH000, so moving
	''' between the two screens keeps the same window geometry.
	''' </summary>
	Private Sub frmIMSH058_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
        On Error Resume Next
		
		WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Top = 0
		Me.Left = 0
		Me.Width = frmIMSH000.Width
		Me.Height = frmIMSH000.Height
		Me.Icon = frmIMSH000.Icon
		
	End Sub
	
	''' <summary>
	''' Runs on every activation, not just the first, so returning from another screen refreshes the
	''' fields from the globals and clears any earlier message and comment text.
	''' </summary>
	Private Sub frmIMSH058_Activated(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		
        On Error Resume Next
		
		'============================================================================
		' PROCEDURE:
		'    frmIMSH058_Activated
		'
		' DESCRIPTION:
		'    This procedure presents the form. It initializes the title bar, form 
		'        background colors, populates the header,
		'        and positions the cursor.
		'
		' INPUT:
		'    None.
		'
		' RETURN:
		'    None.
		'
		'** NOTES:
		'      28 Oct 2005 - Original code.
		'============================================================================
		
		pszErrorText = "H058-01 activated at = " & Now
		WriteDiagnostics()
		
		txtMessage.Text = ""
		
		' Clickable or editable controls get the enabled colour; the display-only fields below get
		' the disabled colour.
		lblComments.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		lblDatabaseFile.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		lblDatabaseVersion.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		lblDate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtPrior.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtUpdate.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
		txtComments.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)

		txtDatabaseFile.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
		txtDatabaseVersion.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
		txtDate.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
		txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
		
		Me.BackColor = frmIMSH000.BackColor
		
		txtComments.Text = ""
		txtDatabaseFile.Text = pszDatabaseFilename
		txtDatabaseVersion.Text = pszDatabaseVersion
		txtDate.Text = pszDatabaseDate
		' Snapshots the values as they stood before any update made on this screen.
		pszH058OldDate = pszDatabaseDate
		pszH058OldVersion = pszDatabaseVersion
		
		' Because errors resume silently, this single check reports the most recent error raised
		' anywhere above it in this handler.
		If Err.Number <> 0 Then
			pszErrorText = "H058-03 " & CStr(Err.Number) & " " & Err.Description
			txtMessage.Text = pszErrorText
			WriteDiagnostics()
		End If


    End Sub

	''' <summary>
	''' The text labels forward to the picture handlers so both controls behave the same way.
	''' </summary>
	Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
		picMenu_Click(picMenu, New System.EventArgs())
	End Sub
	
	Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
		picPrior_Click(picPrior, New System.EventArgs())
	End Sub
	
	Private Sub txtUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUpdate.Click
		picUpdate_Click(picUpdate, New System.EventArgs())
	End Sub
	
	Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
		
        '============================================================================
        ' PROCEDURE:
        '    frmIMSH058_Click
        '
        ' DESCRIPTION:
        '    This displays the maintenance menu.
        '
        ' INPUT:
        '    None.
        '
        ' RETURN:
        '    None.
        '
        '** NOTES:
        '      28 Oct 2005 - Original code.
        '============================================================================

        Me.Hide()
		frmIMSH000.Show()
		
	End Sub
	
	Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
		
        '============================================================================
        ' PROCEDURE:
        '    frmIMSH058_Click
        '
        ' DESCRIPTION:
        '    This displays the previous screen.
        '
        ' INPUT:
        '    None.
        '
        ' RETURN:
        '    None.
        '
        '** NOTES:
        '      28 Oct 2005 - Original code.
        '============================================================================

        Me.Hide()
		frmIMSH008.Show()
		
	End Sub
	
	''' <summary>
	''' Reads the current version row, splits and validates it, requires a comment, computes the
	''' next version, closes the old row, inserts the new one and updates the globals, stopping at
	''' the first failure with a coded message.
	''' </summary>
	Private Sub picUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picUpdate.Click
		
		On Error Resume Next
		
		'============================================================================
		' PROCEDURE:
		'    frmIMSH058_Click
		'
		' DESCPRITION:
		'    This procedure updates the database version.
		'
		' INPUT:
		'    None.
		'
		' RETURN:
		'    None.
		'
		'** NOTES:
		'      28 Oct 2005 - Original code.
		'      27 Mar 2008 (Release 1.0.2.3) -- Off by one version error.  Title
		'        corrections.
		' 		 30 Nov 2009 (Release 1.1.0.1) -- Add menu navigation.
		'        17 Dec 2009 (Release 1.1.1.1) -- Simplify database version number
		' 		 28 Jun 2010 (Release 1.1.1.7) -- Allow decimals in version
		' 			 major numbers.
		'============================================================================
		
		Dim pszTempMinor As String
		Dim pszTempBuild As String
		Dim pszTempMajor As String
		
		Dim pintTempMinor As Integer
		Dim pintTempBuild As Integer
		Dim pintTempMajor As Integer

		Dim pszTempDatabaseVersion As String
		Dim pintDecLocation As Integer

		Dim pszNewVersion As String
		
		Dim resultsVersion As OleDbDataReader
		Dim command As OleDbCommand
		
		Dim pintKeyID As Integer
		
		pszNewVersion = ""
		
		' A status of "none" means no connection was opened; the handler leaves without a message
		' of its own.
		OpenLocalDatabaseConnection()
		If pszDatabaseStatus = "none" Then
			Exit Sub
		End If
		
		pszSQL = "SELECT ch_version_desc,ky_version_id "
		pszSQL = pszSQL & "FROM tblVersions "
		' Only production rows whose end date has not passed are candidates, and the descending
		' text sort on the description decides which one is treated as current.
		pszSQL = pszSQL & "WHERE dt_end >= #" & DateLiteral(Now) & "# AND cc_mode = 'PR' "
		pszSQL = pszSQL & "ORDER BY ch_version_desc DESC"
		command = New OleDbCommand(pszSQL, cn)
		' Any failure here is held in Err and handled by the check that follows, because of On
		' Error Resume Next.
		resultsVersion = command.ExecuteReader
		
		If Err.Number <> 0 Then
			pszErrorText = "H058-36 " & CStr(Err.Number) & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H058-36 " & pszSQL
			WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If

		' Only the first row of the result is used; any other open rows are ignored.
		If resultsVersion.HasRows Then
			resultsVersion.Read()
            pszTempDatabaseVersion = Trim(resultsVersion.Item(0).ToString)
			' Option Strict Off lets the key text convert implicitly to Integer.
			pintKeyID = resultsVersion.Item(1).ToString
			pszErrorText = "H058-39 Database version = " & pszTempDatabaseVersion _
				& "; ID = " & CStr(pintKeyID)
			WriteDiagnostics()
		Else
			pszErrorText = "H058-42 No version found "
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H058-42 " & pszSQL
			WriteDiagnostics()
			resultsVersion.Close()
			cn.Close()
			Exit Sub
		End If
			
		resultsVersion.Close()
		
		' For "2.3.7" the first period is at position 2, giving major "2" and remainder "3.7"; a
		' position of 1 or 0 means an empty major or no period, and both are rejected.
		pintDecLocation = InStr(pszTempDatabaseVersion, ".")
		If pintDecLocation > 1 Then
			pszTempMajor = Mid(pszTempDatabaseVersion, 1, pintDecLocation - 1)
		Else
			pszErrorText = "H058-45 No period delimiter found for major version " _
					 & pszTempDatabaseVersion
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			cn.Close()
			Exit Sub
		End If
		' Mid with length 80 takes the rest of the string up to 80 characters.
		pszTempBuild = Mid(pszTempDatabaseVersion, pintDecLocation + 1, 80)
		
		pintDecLocation = InStr(pszTempBuild, ".")
		If pintDecLocation > 1 Then
			pszTempMinor = Mid(pszTempBuild, 1, pintDecLocation - 1)
			pszTempBuild = Trim(Mid(pszTempBuild, pintDecLocation + 1))
		Else
			pszErrorText = "H058-48 No period delimiter found for minor version " _
					 & pszTempDatabaseVersion
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			cn.Close()
			Exit Sub
		End If
		
		' All three parts must pass IsNumeric before any CInt conversion below, so the conversions
		' cannot fail on text.
		If Not IsNumeric(pszTempBuild) Then
			pszErrorText = "H058-51 Old version build is not numeric " _
						 & pszTempDatabaseVersion
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			cn.Close()
			Exit Sub
		End If
		
		If Not IsNumeric(pszTempMinor) Then
			pszErrorText = "H058-54 Old version minor is not numeric " _
						 & pszTempDatabaseVersion
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			cn.Close()
			Exit Sub
		End If
		
		If Not IsNumeric(pszTempMajor) Then
			pszErrorText = "H058-57 Old version major is not numeric " _
						 & pszTempDatabaseVersion
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			cn.Close()
			Exit Sub
		End If
		
		' Comments are required and checked before cleaning, after the version has already been
		' validated.
		If Len(Trim(txtComments.Text)) < 1 Then
			pszErrorText = "H058-60 comments cannot be blank "
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			cn.Close()
			Exit Sub
		End If
		
		' CleanTheString works on the shared pszCleanString, so the text is loaded into it first
		' and the cleaned result is read back into the box.
		pszCleanString = Trim(txtComments.Text)
		CleanTheString()
		txtComments.Text = pszCleanString
		
		' CInt rounds a decimal build such as "3.4" to 3.
		pintTempBuild = CInt(pszTempBuild)
		pintTempMinor = CInt(pszTempMinor)
		pintTempMajor = CInt(pszTempMajor)
		
		' Each part rolls over past 9: 1.2.3 becomes 1.2.4, 1.2.9 becomes 1.3.0, and 1.9.9 becomes
		' 2.0.0; a stored build of 12 also resets to 0 and advances the minor.
		If pintTempBuild < 9 Then
			pintTempBuild = pintTempBuild + 1
		Else
			pintTempBuild = 0
			If pintTempMinor < 9 Then
				pintTempMinor = pintTempMinor + 1
			Else
				pintTempMinor = 0
				pintTempMajor = pintTempMajor + 1
			End If
		End If
		
		pszNewVersion = CStr(pintTempMajor) & "." & CStr(pintTempMinor) & "." & CStr(pintTempBuild)
		
		' Ending the old row at the current time takes it out of the date filter used by the
		' SELECT above, leaving the new row as the open one.
		pszSQL = "UPDATE tblVersions SET dt_end = #" & DateLiteral(Now) & "# " _
			& "WHERE ky_version_id = " & CStr(pintKeyID) & " "
		command = New OleDbCommand(pszSQL, cn)
		command.ExecuteNonQuery()
		If Err.Number <> 0 Then
			pszErrorText = "H058-63 " & CStr(Err.Number) & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H058-63 " & pszSQL
			WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If
		
		' The new row starts now with a far-future end date; the version text is built here, while
		' the comment goes in as a parameter.
		pszSQL = "INSERT INTO tblVersions (dt_start,dt_end,cc_mode,ch_version_desc,ch_version_comments) VALUES (#"
		pszSQL = pszSQL & DateLiteral(Now) & "#,#12/31/9999#,'PR','" & pszNewVersion & "',?)"
		command = New OleDbCommand(pszSQL, cn)
		' OleDb parameters bind by position, so the "?" name only has to pair with the single
		' placeholder.
		command.Parameters.AddWithValue("?", Trim(txtComments.Text))
		command.ExecuteNonQuery()
		If Err.Number <> 0 Then
			pszErrorText = "H058-66 " & CStr(Err.Number) & " " & Err.Description
			WriteDiagnostics()
			txtMessage.Text = pszErrorText
			pszErrorText = "H058-66 " & pszSQL
			WriteDiagnostics()
			cn.Close()
			Exit Sub
		End If

		cn.Close()
		
		' A failure on close is logged but not shown, and the globals keep their old values.
		If Err.Number <> 0 Then
			pszErrorText = "H058-69 " & CStr(Err.Number) & " " & Err.Description
			WriteDiagnostics()
			Exit Sub
		End If
		
		pszErrorText = "H058-72 tblVersions updated successfully"
		txtMessage.Text = pszErrorText
			
		' Updating the globals lets the next activation, or other screens that read them, show the
		' new version and the time of this update in general date format.
		pszDatabaseVersion = pszNewVersion
		pszDatabaseDate = Format(Now, "G")
		
	End Sub
	
	''' <summary>
	''' Closing the window always calls EndTheApp; Cancel is read and written back unchanged around
	''' that call.
	''' </summary>
	Private Sub frmIMSH058_Closing(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
		Dim Cancel As Short = eventArgs.Cancel
		
		'============================================================================
		' PROCEDURE:
		'    frmIMSH058_QueryUnload
		'
		' DESCRIPTION:
		'    This unload procedure traps the Windows close (X) system event and
		'        prevents it from terminating the program without notice.  
		'
		' INPUT:
		'    Cancel%                Reference to cancel button pressed
		'    UnloadMode%            Reference to select close event
		'
		' RETURN:
		'    None.
		'
		'** NOTES:
		'      28 Oct 2005 - Original code.
		'============================================================================
		
		Call EndTheApp()
		
		eventArgs.Cancel = Cancel
	End Sub

	
	''' <summary>
	''' A right click opens frmIMSH025 with this form's name and title filled into its txtFrom
	''' field.
	''' </summary>
	Private Sub frmIMSH058_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick

        On Error Resume Next

        If e.Button = Windows.Forms.MouseButtons.Right Then

            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString()
            frmIMSH025.Show()

            If Err.Number <> 0 Then
                pszErrorText = "H058-96 " & CStr(Err.Number) & " " & Err.Description
                WriteDiagnostics()
            End If
        End If

    End Sub

End Class
