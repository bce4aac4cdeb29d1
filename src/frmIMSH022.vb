' Shows the pointing devices and mouse settings of the machine on a full-window form and lets the
' user move to other forms. Load copies the size and icon of frmIMSH000. Each activation recolours
' the controls from the shared colour values, fills the read-only text boxes from
' SystemInformation, and then lists every Win32_PointingDevice found by a WMI query. Errors are
' trapped with On Error Resume Next and Err is checked afterwards; each message is put in the
' shared pszErrorText before WriteDiagnostics is called.
Option Strict Off
Option Explicit On
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Partial Public Class frmIMSH022
    Inherits System.Windows.Forms.Form
    ''The pointing device
    Private Sub frmIMSH022_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' A failure reading frmIMSH000 must not stop the form from loading, so errors are ignored
        ' here.
        On Error Resume Next
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Top = 0
        Me.Left = 0
        ' Accessing My.Forms.frmIMSH000 creates that default instance if it does not exist yet, so
        ' the size can always be copied.
        Me.Width = My.Forms.frmIMSH000.Width
        Me.Height = My.Forms.frmIMSH000.Height
        Icon = My.Forms.frmIMSH000.Icon
    End Sub
    Private Sub frmIMSH022_Activated(sender As Object, e As System.EventArgs) Handles MyBase.Activated
        Dim lstX As System.Windows.Forms.ListViewItem
        Dim objCol As System.Management.ManagementObjectCollection
        Dim objMice As System.Management.ManagementObjectSearcher
        Dim objOperatingSystem As System.Management.ManagementObject
        Dim strItems(4) As String
        On Error Resume Next
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        ' The event log entry is written on every activation, not only the first, because the form
        ' is hidden and shown again rather than reloaded.
        pszErrorText = "H022-01 activated at " & Now
        WriteDiagnostics()
        txtMessage.Text = ""
        Me.BackColor = frmIMSH000.BackColor
        ' Colours are reapplied on each activation so that changes to the shared colour values
        ' show when the form returns. Navigation boxes use the enabled colour, labels use the
        ' label colour and output boxes use the disabled colour.
        txtMenu.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        txtPrior.BackColor = Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        lblButtonsSwapped.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblMilliseconds.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblMouseButtons.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblMousePresent.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblMouseHoverSize.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblMouseSpeeds.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblMouseTime.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblPixels.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblSpeed.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lblWheel.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        lstMice.BackColor = Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        txtButtonsSwapped.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMessage.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMouseButtons.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMouseHoverSize.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMouseHoverTime.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtMousePresent.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtSpeed.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        txtWheel.BackColor = Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        ' ListView.Clear removes the columns as well as the rows, so the columns added below are
        ' not duplicated on a later activation.
        lstMice.Clear()
        objMice = New System.Management.ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_PointingDevice")
        ' If the searcher cannot be built, the error is logged and the list and text boxes are
        ' left empty.
        If Err.Number <> 0 Then
            pszErrorText = "H022-03 " & Trim(Str(Err.Number)) & " " & Err.Description
            WriteDiagnostics()
            Err.Clear()
        Else
            lstMice.Columns.Add("Caption", 350, HorizontalAlignment.Left)
            lstMice.Columns.Add("Type", 120, HorizontalAlignment.Left)
            lstMice.Columns.Add("Handedness", 170, HorizontalAlignment.Left)
            lstMice.Columns.Add("Maker", 200, HorizontalAlignment.Left)
            ' The flags start at N so they only read Y when a mouse is present and the setting is
            ' true.
            txtButtonsSwapped.Text = "N"
            txtWheel.Text = "N"
            If SystemInformation.MousePresent = True Then
                txtMousePresent.Text = "Y"
                If SystemInformation.MouseWheelPresent = True Then txtWheel.Text = "Y"
                If SystemInformation.MouseButtonsSwapped = True Then txtButtonsSwapped.Text = "Y"
                txtMouseButtons.Text = SystemInformation.MouseButtons.ToString
                txtMouseHoverTime.Text = SystemInformation.MouseHoverTime.ToString
                ' A Size converts to text in the form {Width=4, Height=4}.
                txtMouseHoverSize.Text = SystemInformation.MouseHoverSize.ToString
                txtSpeed.Text = SystemInformation.MouseSpeed.ToString
            Else
                txtMousePresent.Text = "N"
            End If
            ' The query runs here. The loop below adds one row of Description, type, handedness
            ' and Manufacturer for each device.
            objCol = objMice.Get
            For Each objOperatingSystem In objCol
                strItems(0) = objOperatingSystem("Description")
                ' PointingType is mapped to a name, so for example a value of 3 gives Mouse and 7
                ' gives Touch Pad.
                Select Case objOperatingSystem("PointingType")
                    Case 1
                        strItems(1) = "Other"
                    Case 2
                        strItems(1) = "Unknown"
                    Case 3
                        strItems(1) = "Mouse"
                    Case 4
                        strItems(1) = "Track Ball"
                    Case 5
                        strItems(1) = "Track Point"
                    Case 6
                        strItems(1) = "Glide Point"
                    Case 7
                        strItems(1) = "Touch Pad"
                    Case 8
                        strItems(1) = "Touch Screen"
                    Case 9
                        strItems(1) = "Optical Sensor"
                End Select
                ' Handedness 2 is shown as right and 3 as left.
                Select Case objOperatingSystem("Handedness")
                    Case 0
                        strItems(2) = "unknown"
                    Case 1
                        strItems(2) = "not applicable"
                    Case 2
                        strItems(2) = "right"
                    Case 3
                        strItems(2) = "left"
                End Select
                ' Convert.ToString turns a missing manufacturer into an empty string instead of
                ' Nothing.
                strItems(3) = Convert.ToString(objOperatingSystem("Manufacturer"))
                lstX = New System.Windows.Forms.ListViewItem(strItems)
                lstMice.Items.Add(lstX)
                ' Each management object is disposed once its row has been built.
                objOperatingSystem.Dispose()
                ' The first error raised while building a row is logged and shown, and no further
                ' devices are listed.
                If Err.Number <> 0 Then
                    pszErrorText = "H022-06 " & Trim(Str(Err.Number)) & " " & Err.Description
                    WriteDiagnostics()
                    txtMessage.Text = pszErrorText
                    Err.Clear()
                    Exit For
                End If
            Next
            ' This catches errors raised by Get or by the enumeration itself, which the check
            ' inside the loop does not see.
            If Err.Number <> 0 Then
                pszErrorText = "H022-09 " & Trim(Str(Err.Number)) & " " & Err.Description
                WriteDiagnostics()
                txtMessage.Text = pszErrorText
                Err.Clear()
            End If
            If objCol IsNot Nothing Then objCol.Dispose()
            objMice.Dispose()
            ' Any error from disposal is discarded so it cannot show up in a later Err check.
            Err.Clear()
        End If
    End Sub
    Private Sub frmIMSH022_Closing(eventSender As Object, eventArgs As CancelEventArgs) Handles MyBase.Closing
        ' The Cancel flag is saved before EndTheApp and written back afterwards, so the close goes
        ' ahead or stops as it would have without the call. Option Strict Off lets the Boolean
        ' pass through a Short.
        Dim Cancel As Short = eventArgs.Cancel
        Call EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub
    Private Sub txtPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrior.Click
        ' Clicking the caption box does the same as clicking its picture.
        picPrior_Click(picPrior, New System.EventArgs())
    End Sub
    Private Sub txtMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMenu.Click
        picMenu_Click(picMenu, New System.EventArgs())
    End Sub
    Private Sub picPrior_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPrior.Click
        ' The form is hidden, not closed, so closing it does not run EndTheApp.
        Me.Hide()
        frmIMSH008.Show()
    End Sub
    Private Sub picMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMenu.Click
        Me.Hide()
        frmIMSH000.Show()
    End Sub
    Private Sub frmIMSH022_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
        On Error Resume Next
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right click opens frmIMSH025 and passes it this form's Name and caption as the
            ' source.
            frmIMSH025.txtFrom.Text = Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H022-96 " & Trim(Str(Err.Number)) & " " & Err.Description
                WriteDiagnostics()
                Err.Clear()
            End If
        End If
    End Sub
End Class
