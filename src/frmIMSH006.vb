' Shows the machine's network picture: host name and IP addresses, a network status line, the
' network adapters found through WMI with their types, and a table of active TCP connections. Each
' activation rebuilds all of it. First it copies colors and size from frmIMSH000 and the shared
' label and disabled color values, then it calls GetNetworkConnections and PingOurURL, which leave
' their result in the shared pszNetworkStatus, and then it fills the lists. Errors are trapped
' with On Error Resume Next and reported by putting a coded message in the shared pszErrorText
' before calling WriteDiagnostics.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient

Imports System.Management
Imports System.Net.NetworkInformation


Partial Public Class frmIMSH006
	Inherits System.Windows.Forms.Form
    Dim pintH006Index As Integer
    ''' <summary>
    ''' Places the form at the top-left corner with frmIMSH000's size and icon. Any error in these
    ''' steps is reported once, under code H006-00.
    ''' </summary>
    Private Sub frmIMSH006_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        On Error Resume Next
        WindowState = FormWindowState.Normal
        Left = 0
        Top = 0
        Width = frmIMSH000.Width
        Height = frmIMSH000.Height
        Icon = frmIMSH000.Icon
        If Err.Number <> 0 Then
            pszErrorText = "H006-00 " & Err.Number & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub
    Private Sub frmIMSH006_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated

        On Error Resume Next '7-14-14
        WindowState = FormWindowState.Normal '7-14-14

        Dim pLVI As ListViewItem
        Dim pszLVSubItem(4) As String
        Dim pszAdapter As String

        ' The TCP snapshot is taken as the handler starts, before the ping and the WMI query, so
        ' the table shows connections as they were at that moment.
        Dim pProperties As IPGlobalProperties = IPGlobalProperties.GetIPGlobalProperties()
        Dim pConnections() As TcpConnectionInformation = pProperties.GetActiveTcpConnections()
        Dim pszSearch As String
        Dim pMSearcher As ManagementObjectSearcher
        Dim pObject As ManagementObject
        Dim pCollection As ManagementObjectCollection

        On Error Resume Next
        WindowState = FormWindowState.Normal
        pszErrorText = "H006-01 activated at  " & Now()
        WriteDiagnostics()

        BackColor = frmIMSH000.BackColor
        Width = frmIMSH000.Width
        Height = frmIMSH000.Height

        lblIP.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblName.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblNetworkStatus.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblTCP.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)

        lstConnections.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        lstTCP.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        txtIPAddresses.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtLocalHost.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtNetwork.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        ' The status is copied into txtNetwork again after PingOurURL, so the box ends up showing
        ' pszNetworkStatus as both calls leave it.
        GetNetworkConnections()
        txtNetwork.Text = pszNetworkStatus
        PingOurURL()

        txtNetwork.Text = pszNetworkStatus

        lstConnections.Items.Clear()
        pszSearch = "SELECT * FROM Win32_NetworkAdapter"
        pMSearcher = New ManagementObjectSearcher("root\CIMV2", pszSearch)
        ' If creating the WMI searcher raised an error, only the message is shown. The adapter
        ' list, TCP table and host fields are then left untouched for this activation.
        If Err.Number <> 0 Then
            pszErrorText = "H006-03 WMI Searcher " & Err.Number & " " & Err.Description
            txtMessage.Text = pszErrorText

            WriteDiagnostics()
        Else

            pCollection = pMSearcher.Get()
            For Each pObject In pCollection

                pszAdapter = pObject("Name").ToString

                ' An empty or blank AdapterType is shown as unknown, so an adapter named X with a
                ' blank type is listed as "X Type unknown".
                If Len(Trim(pObject("AdapterType").ToString)) = 0 Then
                    pszAdapter = pszAdapter & " Type unknown"
                Else
                    pszAdapter = pszAdapter & " Type " & pObject("AdapterType").ToString
                End If

                lstConnections.Items.Add(pszAdapter)
                pObject.Dispose()
                ' Err is cleared after each adapter. The H006-06 check after the loop therefore
                ' sees only an error raised after the last clear.
                Err.Clear()

            Next

            If Err.Number <> 0 Then
                pszErrorText = "H006-06 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
            pCollection.Dispose()

            ' Clear removes the columns as well as the rows, so the four columns can be added
            ' again on every activation without duplicates.
            lstTCP.Clear()

            lstTCP.Columns.Add("Local", 145, HorizontalAlignment.Left)
            lstTCP.Columns.Add("Port", 55, HorizontalAlignment.Right)
            lstTCP.Columns.Add("Remote", 145, HorizontalAlignment.Left)
            lstTCP.Columns.Add("State", 155, HorizontalAlignment.Left)

            For Each pTCPConnection As TcpConnectionInformation In pConnections
                pszLVSubItem(0) = pTCPConnection.LocalEndPoint.Address.ToString()
                pszLVSubItem(1) = pTCPConnection.LocalEndPoint.Port
                pszLVSubItem(2) = pTCPConnection.RemoteEndPoint.Address.ToString()
                pszLVSubItem(3) = pTCPConnection.State.ToString()


                pLVI = New ListViewItem(pszLVSubItem)
                lstTCP.Items.Add(pLVI)

            Next
            If Err.Number <> 0 Then
                pszErrorText = "H006-09 " & Err.Number & " " & Err.Description

                WriteDiagnostics()
            End If

            ' The host name and addresses come from shared values; this form does not compute
            ' them.
            txtLocalHost.Text = pszHostName
            txtIPAddresses.Text = pszIPAddress


            If Err.Number <> 0 Then
                pszErrorText = "H006-12 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If

        End If
        pMSearcher.Dispose()

    End Sub

    ''' <summary>
    ''' The form is hidden rather than closed, because closing it runs EndTheApp and ends the
    ''' program.
    ''' </summary>
    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        Me.Hide()
        frmIMSH000.Show()
    End Sub
    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
        Me.Hide()
        frmIMSH008.Show()
    End Sub
    ''' <summary>
    ''' The text controls reuse the picture handlers, so clicking either one does the same thing.
    ''' </summary>
    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub
    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
        picPrior_Click(picPrior, New System.EventArgs())
    End Sub

    Private Sub frmIMSH006_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Cancel makes a round trip through a Short (True becomes -1 and back to True), so this
        ' handler leaves the cancel flag as it found it.
        Dim Cancel As Short = eventArgs.Cancel
        Call EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub frmIMSH006_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        On Error Resume Next
        ' Only a right click opens frmIMSH025, passing it this form's name and caption.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H006-96 " & Err.Number & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub

End Class
