' Stand-in for SystemInformation.PowerStatus, which Mono does not implement on X11 (it throws
' NotImplementedException). Declared in Heron, SystemInformation is the one that the program's code
' names: PowerStatus is read from /sys/class/power_supply of this Linux machine as Windows reports
' it, and the mouse members are handed on to Windows Forms. Only the members HERON reads are here.
Imports System.IO

Public NotInheritable Class SystemInformation

    ''' <summary>Read again on each call, as Windows reads the power status live.</summary>
    Public Shared ReadOnly Property PowerStatus As System.Windows.Forms.PowerStatus
        Get
            Return New System.Windows.Forms.PowerStatus("/sys/class/power_supply")
        End Get
    End Property

    Public Shared ReadOnly Property MouseButtons As Integer
        Get
            Return Global.System.Windows.Forms.SystemInformation.MouseButtons
        End Get
    End Property

    Public Shared ReadOnly Property MouseButtonsSwapped As Boolean
        Get
            Return Global.System.Windows.Forms.SystemInformation.MouseButtonsSwapped
        End Get
    End Property

    Public Shared ReadOnly Property MouseHoverSize As Drawing.Size
        Get
            Return Global.System.Windows.Forms.SystemInformation.MouseHoverSize
        End Get
    End Property

    Public Shared ReadOnly Property MouseHoverTime As Integer
        Get
            Return Global.System.Windows.Forms.SystemInformation.MouseHoverTime
        End Get
    End Property

    Public Shared ReadOnly Property MousePresent As Boolean
        Get
            Return Global.System.Windows.Forms.SystemInformation.MousePresent
        End Get
    End Property

    Public Shared ReadOnly Property MouseSpeed As Integer
        Get
            Return Global.System.Windows.Forms.SystemInformation.MouseSpeed
        End Get
    End Property

    Public Shared ReadOnly Property MouseWheelPresent As Boolean
        Get
            Return Global.System.Windows.Forms.SystemInformation.MouseWheelPresent
        End Get
    End Property
End Class

Namespace Global.System.Windows.Forms

    ''' <summary>
    ''' The power status of the supplies in one folder of the power_supply class: a mains supply
    ''' (any supply that is not a battery) online gives Online, none online Offline, no supply at
    ''' all Unknown. The first battery gives the percent and the charge status; the times that Linux
    ''' does not give are -1.
    ''' </summary>
    Public NotInheritable Class PowerStatus
        Public ReadOnly Property BatteryChargeStatus As BatteryChargeStatus = BatteryChargeStatus.NoSystemBattery
        Public ReadOnly Property BatteryFullLifetime As Integer = -1
        Public ReadOnly Property BatteryLifePercent As Single = 1
        Public ReadOnly Property BatteryLifeRemaining As Integer = -1
        Public ReadOnly Property PowerLineStatus As PowerLineStatus = PowerLineStatus.Unknown

        Friend Sub New(pszFolder As String)
            If Not Directory.Exists(pszFolder) Then Return
            Dim arrSupplies = Directory.GetDirectories(pszFolder)
            Array.Sort(arrSupplies)
            If arrSupplies.Length > 0 Then PowerLineStatus = PowerLineStatus.Offline
            Dim ReadText = Function(pszSupply As String, pszName As String) Global.System.Management.ManagementObjectSearcher.ReadText(pszSupply & "/" & pszName)
            ' Backwards, so that the values left are those of the first battery.
            For Each pszSupply In arrSupplies.Reverse()
                If ReadText(pszSupply, "type") <> "Battery" Then
                    If ReadText(pszSupply, "online") = "1" Then PowerLineStatus = PowerLineStatus.Online
                    Continue For
                End If
                Dim intPercent = CInt(Val(ReadText(pszSupply, "capacity")))
                BatteryLifePercent = intPercent / 100.0!
                BatteryChargeStatus = If(intPercent < 5, BatteryChargeStatus.Critical, If(intPercent < 33, BatteryChargeStatus.Low, If(intPercent > 66, BatteryChargeStatus.High, 0)))
                Dim pszStatus = ReadText(pszSupply, "status")
                If pszStatus = "Charging" Then BatteryChargeStatus = BatteryChargeStatus Or BatteryChargeStatus.Charging
                Dim pszRemaining = ReadText(pszSupply, "time_to_empty_now")
                BatteryLifeRemaining = If(pszStatus = "Discharging" AndAlso pszRemaining <> "", CInt(Val(pszRemaining)), -1)
            Next
        End Sub
    End Class
End Namespace
