' Lists every drive the file system reports in a ListView, one row per drive with its name, type
' name, total and free space in megabytes, and a one-pixel-wide column holding the numeric drive
' type. Activated rebuilds the whole list each time the form is activated. Selecting a row reads
' its cells back and reports an unknown, rootless or out-of-range type in txtMessage. Handlers run
' under On Error Resume Next and record errors by setting pszErrorText with an H021 code and
' calling WriteDiagnostics.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Management
Imports System.IO

Public Class frmIMSH021
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Divisor that turns byte counts into megabytes; it stays 0 until Activated sets it.
    ''' </summary>
    Dim OneMeg As Integer
	
    ''' <summary>
    ''' Matches this form's size, icon and colour to frmIMSH000 and places it at the top-left
    ''' corner; because errors resume, one failing step is logged as H021-00 after all the others
    ''' have run.
    ''' </summary>
    Private Sub frmIMSH021_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.Icon = frmIMSH000.Icon
        Me.BackColor = frmIMSH000.BackColor

        '--------------------------------------------------------------------------------
        'standard error handler
        If Err.Number <> 0 Then
            pszErrorText = "H021-00 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
        '--------------------------------------------------------------------------------

    End Sub
	
	
    Private Sub frmIMSH021_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        Dim searcher As New ManagementObjectSearcher( _
            "root\CIMV2", "SELECT * FROM Win32_TapeDrive")
        Dim nList As Integer
        Dim oDisk As DriveInfo
        Dim rowData(5) As String

        On Error Resume Next

        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        ' Logs the time of every activation, since the list is rebuilt on each one.
        pszErrorText = "H021-01 activated at " & Now
        WriteDiagnostics()

        Me.Cursor = Cursors.WaitCursor
        txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, _
                                                pintEnabledGreen, _
                                                pintEnabledBlue)
        ' Clear on a ListView drops columns as well as items, so the columns added below do not
        ' pile up over repeated activations.
        lstValues.Clear()
        lstValues.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, _
                                    pintDisabledGreen, _
                                    pintDisabledBlue)
        ' The list stays disabled while rows are added and is enabled again once the loop ends.
        lstValues.Enabled = False

        '--------------------------------------------------------------------------------------------------
        'set up the columns and headers for the ListView
        lstValues.Columns.Add("Drive", 120, HorizontalAlignment.Left)
        lstValues.Columns.Add("Type", 170, HorizontalAlignment.Left)
        lstValues.Columns.Add("Size", 170, HorizontalAlignment.Left)
        ' This width-1 column holds the numeric DriveType value, which the selection handler reads
        ' back as SubItems(3) to choose its case.
        lstValues.Columns.Add("", 1, HorizontalAlignment.Left) 'hidden and not visible
        lstValues.Columns.Add("Free", 170, HorizontalAlignment.Left)

        txtMessage.Text = ""
        txtMessage.BackColor = System.Drawing.Color.White

        '--------------------------------------------------------------------------------------------------
        'compute physical and logical volumes
        nList = My.Computer.FileSystem.Drives.Count
        ' 8 * 128 * 1024 = 1,048,576 bytes, so a 2,147,483,648-byte drive shows as 2,048.
        OneMeg = 8 * 128 * 1024

        Dim itmX As ListViewItem
        For nDrive As Integer = 0 To nList - 1
            oDisk = My.Computer.FileSystem.Drives(nDrive)
            ' A root name such as "C:\" has length 3 and is shortened to "C"; any other name is
            ' shown in full.
            If Len(Trim(oDisk.Name)) = 3 Then 'C:\ should be drive letter colon backslash
                rowData(0) = Microsoft.VisualBasic.Left(oDisk.Name, 1)
            Else
                rowData(0) = oDisk.Name
            End If
            ' Size properties can only be read from a ready drive, so a drive with no media gets
            ' blank cells and the "not ready" marker that the selection handler checks for.
            If oDisk.IsReady Then
                ' ToString gives the enum name, such as Fixed, while the next-but-one cell stores
                ' the same value as its number, such as 3.
                rowData(1) = oDisk.DriveType.ToString
                rowData(2) = FormatNumber(oDisk.TotalSize / OneMeg, 0)
                rowData(3) = oDisk.DriveType
                rowData(4) = FormatNumber(oDisk.AvailableFreeSpace / OneMeg, 0)

                ' A row whose size read fails is still added with the cells already filled, and
                ' the error appears in txtMessage as H021-03.
                If Err.Number <> 0 Then
                    pszErrorText = "H021-03 " & Err.Number & " " & Err.Description
                    txtMessage.Text = pszErrorText
                    WriteDiagnostics()
                End If
            Else
                rowData(1) = "not ready"
                rowData(2) = ""
                rowData(3) = ""
                rowData(4) = ""
            End If
            itmX = New ListViewItem(rowData)
            lstValues.Items.Add(itmX)

        Next nDrive

        '----------------------------------------------------------------------------------------------------
        'finish processing

        Me.Cursor = Cursors.Default
        lstValues.Visible = True
        lstValues.Enabled = True

        If Err.Number <> 0 Then
            pszErrorText = "H021-06 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If

    End Sub

	
	
    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
        Me.Hide()
        frmIMSH008.Show()
    End Sub
	
	Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        Me.Hide()
        frmIMSH000.Show()
    End Sub
	
	''' <summary>
	''' Forwards the click to the picture handler so the caption and the picture navigate in the
	''' same way.
	''' </summary>
	Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
		Call picPrior_Click(picPrior, New System.EventArgs())
	End Sub
	
	Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
		Call picMenu_Click(picMenu, New System.EventArgs())
	End Sub
	
	''' <summary>
	''' The Cancel flag is saved before EndTheApp runs and written back afterwards, so EndTheApp
	''' cannot change it.
	''' </summary>
	Private Sub frmIMSH021_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		Dim Cancel As Short = eventArgs.Cancel
		Call EndTheApp()
		eventArgs.Cancel = Cancel
	End Sub

    Private Sub lstValues_SelectedIndexChanged(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) _
                Handles lstValues.SelectedIndexChanged
        '--------------------------------------------------------------------------------
        'identify which drive was selected
        On Error Resume Next

        ' Column 0 holds the drive letter or name, and column 1 holds the type name or the "not
        ' ready" marker.
        Dim DriveName As String = Trim(lstValues.SelectedItems(0).SubItems(0).Text)
        Dim TypeName As String = Trim(lstValues.SelectedItems(0).SubItems(1).Text)

        If TypeName = "not ready" Then
            pszErrorText = "H021-09 this drive is not ready"
            txtMessage.Text = pszErrorText
            Exit Sub
        End If

        Dim Capacity As Long = lstValues.SelectedItems(0).SubItems(2).Text
        ' With Option Strict Off, the text in the hidden cell converts implicitly, so "3" becomes
        ' TypeCode 3.
        Dim TypeCode As Integer = lstValues.SelectedItems(0).SubItems(3).Text
        Dim Remainder As Long = lstValues.SelectedItems(0).SubItems(4).Text

        ' DriveType runs from 0 (Unknown) to 6 (Ram). Only 0, 1 and values outside that range
        ' produce a message; types 2 to 6 fall through without any action.
        Select Case TypeCode
            Case 0
                pszErrorText = "H021-12 Unknown drive type"
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
            Case 1
                pszErrorText = "H021-15 no root directory for this drive"
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
            Case 2 'Removable (floppies, thumb drives, some SD cards)

            Case 3 'Hard disk (hard disks, internal SD card readers)

            Case 4 'Network

            Case 5 'Optical drive (CD, DVD)

            Case 6 'RAM Disk

            Case Else
                pszErrorText = "H021-18 Undefined drive type of " & TypeCode & " for " & DriveName
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
        End Select

        ' Any error raised earlier in this handler, such as a failed cell conversion, is reported
        ' here as H021-21.
        If Err.Number <> 0 Then
            pszErrorText = "H021-21 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
            txtMessage.Text = pszErrorText
            Exit Sub
        End If

    End Sub

    Private Sub frmIMSH021_MouseClick(sender As Object, _
                                           e As System.Windows.Forms.MouseEventArgs) _
                Handles Me.MouseClick
        '--------------------------------------------------------------------------------
        'if the source is a right click then display the global right-click menu
        'created by the right-click menu form and return to the calling form

        On Error Resume Next

        ' On a right-click, the form passes its Name and caption to frmIMSH025.txtFrom before
        ' showing that form, so that form can tell which form opened it.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()

            If Err.Number <> 0 Then
                pszErrorText = "H021-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                Exit Sub
            End If
        End If

    End Sub


End Class
