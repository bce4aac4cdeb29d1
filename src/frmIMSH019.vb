' Shows battery and power details on a form sized like frmIMSH000. Each time the form is activated
' it recolors its controls from shared color values, sets captions in English or Spanish by
' pszDefaultLanguage, calls GetPowerStatus and shows the shared battery fields, then reads
' SystemInformation.PowerStatus for charge state, lifetimes and power-line state. Handlers run
' under On Error Resume Next, and where Err is checked they write a coded line through
' pszErrorText and WriteDiagnostics. The menu and prior controls hide this form and show
' frmIMSH000 or frmIMSH008, a right click hands the form's name and caption to frmIMSH025, and
' closing calls EndTheApp.
Option Strict Off
Option Explicit On
Partial Public Class frmIMSH019
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Places the form at the top-left corner and copies the icon and size of frmIMSH000. Under
    ''' Resume Next a failing step is skipped and the next one still runs.
    ''' </summary>
    Private Sub frmIMSH019_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' The window is set to normal before Left, Width and Height, so those bounds apply to a
        ' normal window rather than a maximized or minimized one.
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Left = 0
        Me.Icon = frmIMSH000.Icon
        Me.Width = frmIMSH000.Width
        Me.Height = frmIMSH000.Height
        Me.txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        Me.Top = 0

        ' Err is not cleared between steps, so this one check logs the most recent error from any
        ' step above, with the prefix H019-00.
        If Err.Number <> 0 Then
            pszErrorText = "H019-00 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Runs on every activation, not only the first, so each return from another form refreshes the
    ''' colors, captions and power readings. The activation time is logged before any work that
    ''' could fail.
    ''' </summary>
    Private Sub frmIMSH019_Activated(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Activated
        On Error Resume Next
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.BackColor = frmIMSH000.BackColor
        pszErrorText = "H019-01 activated at  " & Now
        WriteDiagnostics()
        ' Three color sets are used: pintEnabled values for the clickable menu and prior texts,
        ' pintLabel values for captions, and pintDisabled values for the read-only value boxes. If
        ' FromArgb fails, for example on a component outside 0 to 255, Resume Next skips that line
        ' and the control keeps its earlier color.
        Me.txtMenu.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        Me.txtPrior.BackColor = System.Drawing.Color.FromArgb(pintEnabledRed, pintEnabledGreen, pintEnabledBlue)
        Me.lblACStatus.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblBatteries.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblBatteryStatus.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblChargeStatus.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblChemistry.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblDesignCapacity.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblDesignVoltage.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblEstimatedCharge.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblEstimatedRun.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblExpectedLife.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblFullChargeCapacity.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblFullLifetime.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblLifePercent.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblLifeRemaining.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblMaxRechargeTime.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblPowerLineStatus.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblSysInfo.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblTimeToFullCharge.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.lblWMI.BackColor = System.Drawing.Color.FromArgb(pintLabelRed, pintLabelGreen, pintLabelBlue)
        Me.txtACStatus.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtBatteries.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtBatteryStatus.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtChargeStatus.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtChemistry.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtDesignCapacity.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtDesignVoltage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtEstimatedCharge.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtEstimatedRun.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtExpectedLife.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtFullChargeCapacity.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtFullLifetime.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtHours.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtLifePercent.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtLifeRemaining.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtMaxRechargeTime.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtMessage.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtPowerLineStatus.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)
        Me.txtTimeToFullCharge.BackColor = System.Drawing.Color.FromArgb(pintDisabledRed, pintDisabledGreen, pintDisabledBlue)

        ' Any value other than exactly "EN", including an empty one, selects the Spanish captions.
        If pszDefaultLanguage = "EN" Then
            Me.lblACStatus.Text = "AC Status:"
            Me.lblBatteryStatus.Text = "Battery Status:"
            Me.lblEstimatedRun.Text = "Estimated Run:"
            Me.lblExpectedLife.Text = "Expected Life:"
            Me.lblFullChargeCapacity.Text = "Full Charge Capacity:"
            Me.lblMaxRechargeTime.Text = "Max Recharge Time:"
            Me.lblTimeToFullCharge.Text = "Time To Full Charge:"
            Me.lblBatteries.Text = "Batteries:"
            Me.lblChemistry.Text = "Chemistry:"
            Me.lblDesignCapacity.Text = "Design Capacity:"
            Me.lblDesignVoltage.Text = "Design Voltage:"
            Me.lblEstimatedCharge.Text = "Estimated Charge:"
            Me.txtMenu.Text = "Menu"
            Me.Text = "HERON Battery Status"
        Else
            Me.lblACStatus.Text = "Estado CA:"
            Me.lblBatteryStatus.Text = "Estado Batería:"
            Me.lblEstimatedRun.Text = "Ejecutar estimado:"
            Me.lblExpectedLife.Text = "Vida Esperada:"
            Me.lblFullChargeCapacity.Text = "Capacidad de carga completa:"
            Me.lblMaxRechargeTime.Text = "Tiempo máximo de recarga:"
            Me.lblTimeToFullCharge.Text = "Tiempo para carga completa:"
            Me.lblBatteries.Text = "Baterías:"
            Me.lblChemistry.Text = "Química:"
            Me.lblDesignCapacity.Text = "Capacidad de diseño:"
            Me.lblDesignVoltage.Text = "Diseño de tensión:"
            Me.lblEstimatedCharge.Text = "Carga Estimada:"
            Me.txtMenu.Text = "Menú"
            Me.Text = "HERON" & " " & "Estado Batería"
        End If  ' NOW LOCALIZED
        ' The pint and psz battery fields shown below are read only after this call returns.
        GetPowerStatus()
        ' Option Strict Off lets numeric fields be assigned to Text through implicit conversion.
        Me.txtBatteries.Text = pintBatteries
        Me.txtChemistry.Text = pszBatteryChemistry

        If pszDefaultLanguage = "EN" Then
            ' Only the unit word differs between the languages; the numbers are shown as they are.
            Me.txtDesignVoltage.Text = pintBatteryDesignVoltage & " " & "millivolts"
            Me.txtDesignCapacity.Text = pintBatteryDesignCapacity & " " & "milliwatt hours"
        Else
            Me.txtDesignVoltage.Text = pintBatteryDesignVoltage & " " & "milivoltios"
            Me.txtDesignCapacity.Text = pintBatteryDesignCapacity & " " & "milivatios hora"
        End If ' now localized
        ' A value of 85 is shown as "85%".
        Me.txtEstimatedCharge.Text = pintBatteryEstimatedChargeRemaining & "%"

        ' Only the status that GetPowerStatus gives for mains power (pszUsingAC) counts as AC. Any
        ' other status is shown as it stands and is not translated in either language.
        If pszBatteryStatus = pszUsingAC Then
            If pszDefaultLanguage = "EN" Then
                Me.txtACStatus.Text = "Using"
                Me.txtBatteryStatus.Text = "AC"
            Else
                Me.txtACStatus.Text = "Uso"    ' now localized
                Me.txtBatteryStatus.Text = "CA"
            End If
        Else
            If pszDefaultLanguage = "EN" Then
                Me.txtACStatus.Text = "not using"
                Me.txtBatteryStatus.Text = pszBatteryStatus
            Else
                Me.txtACStatus.Text = "no usar"
                Me.txtBatteryStatus.Text = pszBatteryStatus
            End If
        End If ' now localized

        If pszDefaultLanguage = "EN" Then
            ' Each time field is shown in minutes, with the unit word picked by language.
            Me.txtExpectedLife.Text = pintBatteryExpectedLife & " " & "minutes"
            Me.txtEstimatedRun.Text = pintBatteryEstimatedRunTime & " " & "minutes"
            Me.txtTimeToFullCharge.Text = pintBatteryTimeToFullCharge & " " & "minutes"
            Me.txtMaxRechargeTime.Text = pintBatteryMaxRechargeTime & " " & "minutes"
            Me.txtFullChargeCapacity.Text = pintBatteryFullChargeCapacity & " " & "milliwatt hours"
        Else
            Me.txtExpectedLife.Text = pintBatteryExpectedLife & " " & "minutos"
            Me.txtEstimatedRun.Text = pintBatteryEstimatedRunTime & " " & "minutos"
            Me.txtTimeToFullCharge.Text = pintBatteryTimeToFullCharge & " " & "minutos"
            Me.txtMaxRechargeTime.Text = pintBatteryMaxRechargeTime & " " & "minutos"
            Me.txtFullChargeCapacity.Text = pintBatteryFullChargeCapacity & " " & "milivatios hora"
        End If ' now localized
        ' Read directly from Windows Forms, independently of the fields used above. The charge
        ' status texts below are English in both languages.
        Dim pwr As System.Windows.Forms.PowerStatus = SystemInformation.PowerStatus
        Dim sETxt, sBat As String
        ' This default remains when a combined value contains none of the four flags tested in
        ' Case Else.
        sETxt = "No Battery Status"
        ' BatteryChargeStatus is a flags value. A single flag matches its own case below; a
        ' combined value is shown by Case Else from the flags it contains.
        Select Case pwr.BatteryChargeStatus
            Case BatteryChargeStatus.High
                sETxt = "Battery OK"
            Case BatteryChargeStatus.Low
                sETxt = "Battery Low"
            Case BatteryChargeStatus.Critical
                sETxt = "Battery Critical"
            Case BatteryChargeStatus.Charging
                sETxt = "Battery Charging"
            Case BatteryChargeStatus.NoSystemBattery, BatteryChargeStatus.Unknown
                sETxt = "No Battery Status"
            Case Else
                ' The order of the tests sets the priority: Charging, then Critical, then Low,
                ' then High. For example, High (1) combined with Charging (8) gives 9, which
                ' matches no single case and is shown as "Battery Charging".
                If (pwr.BatteryChargeStatus And BatteryChargeStatus.Charging) <> 0 Then
                    sETxt = "Battery Charging"
                ElseIf (pwr.BatteryChargeStatus And BatteryChargeStatus.Critical) <> 0 Then
                    sETxt = "Battery Critical"
                ElseIf (pwr.BatteryChargeStatus And BatteryChargeStatus.Low) <> 0 Then
                    sETxt = "Battery Low"
                ElseIf (pwr.BatteryChargeStatus And BatteryChargeStatus.High) <> 0 Then
                    sETxt = "Battery OK"
                End If
        End Select


        Me.txtChargeStatus.Text = sETxt
        ' BatteryFullLifetime and BatteryLifeRemaining are in seconds and are -1 when Windows
        ' cannot report them.
        Me.txtFullLifetime.Text = pwr.BatteryFullLifetime & " " & "seconds"
        ' BatteryLifePercent is a fraction from 0 to 1, so 0.75 is shown as 75.
        Me.txtLifePercent.Text = 100 * pwr.BatteryLifePercent
        Me.txtLifeRemaining.Text = pwr.BatteryLifeRemaining & " " & "seconds"
        ' Divides the seconds remaining by 3600 and rounds the result to three decimals. For
        ' example, 5400 seconds is shown as "1.500 hours".
        Me.txtHours.Text = (FormatNumber(pwr.BatteryLifeRemaining / 3600.0!, 3)) & " " & "hours"
        ' The enum goes to text and back to Double for the comparison: Offline is 0 and Online is
        ' 1. Any other value, including Unknown (255), is shown as "unknown".
        sBat = CStr(pwr.PowerLineStatus)
        If CDbl(sBat) = PowerLineStatus.Offline Then
            Me.txtPowerLineStatus.Text = "Offline"
        ElseIf CDbl(sBat) = PowerLineStatus.Online Then
            Me.txtPowerLineStatus.Text = "Online"
        Else
            Me.txtPowerLineStatus.Text = "unknown"
        End If
        ' Logs the most recent error left in Err during this handler, with the prefix H019-36.
        If Err.Number <> 0 Then
            pszErrorText = "H019-36 " & CStr(Err.Number) & " " & Err.Description
            WriteDiagnostics()
        End If
    End Sub

    ''' <summary>
    ''' Hiding rather than closing keeps this form alive and does not raise Closing. The next Show
    ''' raises Activated again, which refreshes every value.
    ''' </summary>
    Private Sub picMenu_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles picMenu.Click
        On Error Resume Next
        Me.Hide()
        frmIMSH000.Show()
    End Sub

    ''' <summary>
    ''' Goes back to frmIMSH008 the same way the menu goes to frmIMSH000.
    ''' </summary>
    Private Sub picPrior_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles picPrior.Click
        On Error Resume Next
        Me.Hide()
        frmIMSH008.Show()
    End Sub

    ''' <summary>
    ''' The text captions forward to the picture handlers, so both kinds of click behave the same.
    ''' </summary>
    Private Sub txtMenu_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtMenu.Click
        On Error Resume Next
        picMenu_Click(picMenu, New EventArgs())
    End Sub

    Private Sub txtPrior_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtPrior.Click
        On Error Resume Next
        picPrior_Click(picPrior, New EventArgs())
    End Sub

    ''' <summary>
    ''' This handler has no On Error statement. The Cancel value read before EndTheApp is converted
    ''' to Short (False becomes 0, True becomes -1) and written back afterwards, so this handler
    ''' does not itself change whether the close goes ahead.
    ''' </summary>
    Private Sub frmIMSH019_Closing(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim Cancel As Short = eventArgs.Cancel
        EndTheApp()
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Only a right click acts. The form's name and caption, for example "frmIMSH019 HERON Battery
    ''' Status", are written to frmIMSH025.txtFrom before that form is shown, and a failure is
    ''' logged with the prefix H019-96.
    ''' </summary>
    Private Sub frmIMSH019_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        On Error Resume Next
        If e.Button = MouseButtons.Right Then
            frmIMSH025.txtFrom.Text = Me.Name & " " & Me.Text.ToString
            frmIMSH025.Show()
            If Err.Number <> 0 Then
                pszErrorText = "H019-96 " & CStr(Err.Number) & " " & Err.Description
                WriteDiagnostics()
            End If
        End If
    End Sub
End Class
