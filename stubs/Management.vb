' Stand-in for System.Management (WMI), which Mono does not implement. A searcher's Get() returns
' the instances of the Win32_ class that its query names, read from what this Linux machine shows
' (/proc, /sys and System.Net.NetworkInformation), and an empty collection where the machine has no
' such device or the class is not one HERON reads. Only the types and members HERON calls are here.
Imports System.IO
Imports System.Net.NetworkInformation
Imports System.Text.RegularExpressions

Namespace Global.System.Management

    Public Class PropertyData
        Public Property Value As Object
    End Class

    Public Class PropertyDataCollection
        Friend ReadOnly Values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>A property that this machine does not give reads as Nothing, as a null in WMI.</summary>
        Default Public ReadOnly Property Item(propertyName As String) As PropertyData
            Get
                Dim objValue As Object = Nothing
                ' A name the instance lacks gives a PropertyData whose Value is Nothing in this
                ' stub. System.Management throws a ManagementException (Not found) for a property
                ' the class does not have.
                Values.TryGetValue(propertyName, objValue)
                Return New PropertyData With {.Value = objValue}
            End Get
        End Property
    End Class

    Public Class ManagementObject
        Inherits System.ComponentModel.Component
        Public ReadOnly Property Properties As New PropertyDataCollection()

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Return Properties(propertyName).Value
            End Get
        End Property
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable(Of ManagementObject), IDisposable
        Friend ReadOnly Instances As New List(Of ManagementObject)

        Public Function GetEnumerator() As IEnumerator(Of ManagementObject) Implements IEnumerable(Of ManagementObject).GetEnumerator
            Return Instances.GetEnumerator()
        End Function

        Private Function GetEnumeratorUntyped() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

        ' The instances hold no outside resource, so there is nothing to release.
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObjectSearcher
        Inherits System.ComponentModel.Component
        Private ReadOnly pszClass As String

        ''' <summary>
        ''' The scope argument is ignored, and only the class name after FROM is kept from the
        ''' query. A WHERE clause or a select list is therefore not applied, and every instance is
        ''' returned with all its properties, unlike WMI, which filters by both.
        ''' </summary>
        Public Sub New(scope As String, queryString As String)
            pszClass = Regex.Match(queryString, "FROM\s+(\w+)", RegexOptions.IgnoreCase).Groups(1).Value
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim colFound As New ManagementObjectCollection()
            Select Case pszClass.ToUpperInvariant()
                Case "WIN32_PROCESSOR" : AddProcessors(colFound)
                Case "WIN32_BATTERY" : AddBatteries(colFound)
                ' Both classes get the same instances, each carrying Name, AdapterType, MACAddress
                ' and IPAddress. In WMI these properties are split between the two classes.
                Case "WIN32_NETWORKADAPTER", "WIN32_NETWORKADAPTERCONFIGURATION" : AddNetworkAdapters(colFound)
                Case "WIN32_VIDEOCONTROLLER" : AddVideoControllers(colFound)
                Case "WIN32_DESKTOPMONITOR"
                    For Each scrMonitor In Windows.Forms.Screen.AllScreens
                        ' Name is the Windows Forms screen device name here, whereas WMI's
                        ' Win32_DesktopMonitor gives the monitor's own name.
                        AddInstance(colFound, "Name", scrMonitor.DeviceName)
                    Next
                Case "WIN32_POINTINGDEVICE" : AddPointingDevices(colFound)
            End Select
            Return colFound
        End Function

        Private Shared Sub AddInstance(colFound As ManagementObjectCollection, ParamArray namesAndValues As Object())
            Dim objNew As New ManagementObject()
            For intName = 0 To namesAndValues.Length - 1 Step 2
                objNew.Properties.Values(CStr(namesAndValues(intName))) = namesAndValues(intName + 1)
            Next
            colFound.Instances.Add(objNew)
        End Sub

        ''' <summary>A file of /proc or /sys without its line end; "" where there is none.</summary>
        Friend Shared Function ReadText(pszPath As String) As String
            Return If(File.Exists(pszPath), File.ReadAllText(pszPath).Trim(), "")
        End Function

        ''' <summary>The fields of each processor of /proc/cpuinfo, in its order.</summary>
        Friend Shared Function ReadCpuInfo() As List(Of Dictionary(Of String, String))
            Dim lstCpus As New List(Of Dictionary(Of String, String))
            For Each pszBlock In Regex.Split(ReadText("/proc/cpuinfo"), "\n\s*\n")
                Dim dicCpu As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                For Each mField As Match In Regex.Matches(pszBlock, "^([^:\n]+?)\s*:\s*(.*)$", RegexOptions.Multiline)
                    dicCpu(mField.Groups(1).Value.Trim()) = mField.Groups(2).Value.Trim()
                Next
                If dicCpu.ContainsKey("processor") Then lstCpus.Add(dicCpu)
            Next
            Return lstCpus
        End Function

        ''' <summary>
        ''' One instance per physical package of /proc/cpuinfo. ProcessorId is built as WMI builds it,
        ''' the CPUID feature bits (from the flags) then the signature (family, model, stepping);
        ''' Family is the SMBIOS processor family code of the model name; caches are in kilobytes.
        ''' </summary>
        Private Shared Sub AddProcessors(colFound As ManagementObjectCollection)
            Dim arrEdxFlags = "fpu vme de pse tsc msr pae mce cx8 apic - sep mtrr pge mca cmov pat pse36 pn clflush - dts acpi mmx fxsr sse sse2 ss ht tm ia64 pbe".Split(" "c)
            Dim dicPackages As New SortedDictionary(Of String, List(Of Dictionary(Of String, String)))
            For Each dicCpu In ReadCpuInfo()
                Dim pszPackage = If(dicCpu.ContainsKey("physical id"), dicCpu("physical id"), "0")
                If Not dicPackages.ContainsKey(pszPackage) Then dicPackages(pszPackage) = New List(Of Dictionary(Of String, String))
                dicPackages(pszPackage).Add(dicCpu)
            Next
            For Each lstCpus In dicPackages.Values
                Dim dicFirst = lstCpus(0)
                Dim Field = Function(pszName As String) If(dicFirst.ContainsKey(pszName), dicFirst(pszName), "")
                Dim pszModel = Field("model name")
                Dim pszVendor = Field("vendor_id")
                If pszVendor = "" AndAlso Field("CPU implementer") <> "" Then pszVendor = "ARM"
                Dim lngEdx As Long = 0
                Dim lstFlags = Field("flags").Split(" "c).ToList()
                For intBit = 0 To arrEdxFlags.Length - 1
                    If lstFlags.Contains(arrEdxFlags(intBit)) Then lngEdx = lngEdx Or (1L << intBit)
                Next
                Dim intFamily = Val(Field("cpu family")), intModel = Val(Field("model")), intStepping = Val(Field("stepping"))
                Dim lngSignature = CLng(intStepping) Or (CLng(intModel) And 15) << 4 Or (CLng(Math.Min(intFamily, 15)) << 8) Or
                                   (CLng(intModel) >> 4) << 16 Or (CLng(Math.Max(intFamily - 15, 0)) << 20)
                Dim dblSpeed = Val(ReadText("/sys/devices/system/cpu/cpu" & Field("processor") & "/cpufreq/scaling_cur_freq")) / 1000
                If dblSpeed = 0 Then dblSpeed = Val(Field("cpu MHz"))
                Dim intCores = CInt(Val(Field("cpu cores")))
                If intCores = 0 Then intCores = lstCpus.Select(Function(dicCpu) If(dicCpu.ContainsKey("core id"), dicCpu("core id"), dicCpu("processor"))).Distinct().Count()
                AddInstance(colFound, "Manufacturer", pszVendor,
                            "ProcessorId", If(pszVendor = "ARM", Nothing, lngEdx.ToString("X8") & lngSignature.ToString("X8")),
                            "CurrentClockSpeed", CInt(dblSpeed), "Family", FamilyCode(pszModel, pszVendor),
                            "L2CacheSize", CacheKilobytes(lstCpus, "2"), "L3CacheSize", CacheKilobytes(lstCpus, "3"),
                            "NumberOfCores", intCores)
            Next
        End Sub

        ''' <summary>The SMBIOS processor family code that WMI reports for a processor of this name.</summary>
        Private Shared Function FamilyCode(pszModel As String, pszVendor As String) As Integer
            For Each pszPair In {"Core(TM) i3=206", "Core(TM) i5=205", "Core(TM) i7=198", "Core(TM) i9=207", "Xeon=179",
                                 "Pentium=11", "Celeron=15", "Atom=43", "EPYC=107", "Ryzen=107", "Threadripper=107", "Opteron=184", "Athlon=29"}
                Dim arrPair = pszPair.Split("="c)
                If pszModel.IndexOf(arrPair(0), StringComparison.OrdinalIgnoreCase) >= 0 Then Return CInt(arrPair(1))
            Next
            If pszVendor = "ARM" Then Return 257
            Return If(pszModel = "", 2, 1)
        End Function

        ''' <summary>The sizes of the distinct caches of one level that the package's CPUs share.</summary>
        Private Shared Function CacheKilobytes(lstCpus As List(Of Dictionary(Of String, String)), pszLevel As String) As Integer
            Dim dicCaches As New Dictionary(Of String, Integer)
            For Each dicCpu In lstCpus
                Dim pszCacheFolder = "/sys/devices/system/cpu/cpu" & dicCpu("processor") & "/cache"
                If Not Directory.Exists(pszCacheFolder) Then Continue For
                For Each pszIndex In Directory.GetDirectories(pszCacheFolder, "index*")
                    If ReadText(pszIndex & "/level") <> pszLevel Then Continue For
                    Dim pszSize = ReadText(pszIndex & "/size")
                    Dim intKilobytes = CInt(Val(pszSize)) * If(pszSize.EndsWith("M"), 1024, 1)
                    dicCaches(ReadText(pszIndex & "/shared_cpu_list") & "/" & ReadText(pszIndex & "/type")) = intKilobytes
                Next
            Next
            Return dicCaches.Values.Sum()
        End Function

        ''' <summary>BatteryStatus and Chemistry use the Win32_Battery codes.</summary>
        Private Shared Sub AddBatteries(colFound As ManagementObjectCollection)
            If Not Directory.Exists("/sys/class/power_supply") Then Return
            For Each pszSupply In Directory.GetDirectories("/sys/class/power_supply")
                If ReadText(pszSupply & "/type") <> "Battery" Then Continue For
                Dim intStatus = Array.IndexOf({"Discharging", "Not charging", "Full", "-", "-", "Charging"}, ReadText(pszSupply & "/status")) + 1
                Dim intChemistry = Array.IndexOf({"-", "Unknown", "-", "NiCd", "NiMH", "Li-ion", "-", "LiP"}, ReadText(pszSupply & "/technology")) + 1
                Dim Micro = Function(pszName As String) If(File.Exists(pszSupply & "/" & pszName), CObj(CInt(Val(ReadText(pszSupply & "/" & pszName)) / 1000)), Nothing)
                AddInstance(colFound, "Caption", ReadText(pszSupply & "/model_name"), "BatteryStatus", If(intStatus > 0, intStatus, 2),
                            "Chemistry", If(intChemistry > 0, intChemistry, 2), "EstimatedChargeRemaining", CInt(Val(ReadText(pszSupply & "/capacity"))),
                            "DesignVoltage", Micro("voltage_min_design"), "DesignCapacity", Micro("energy_full_design"),
                            "FullChargeCapacity", Micro("energy_full"))
            Next
        End Sub

        ''' <summary>Win32_NetworkAdapter's Name, AdapterType and MACAddress, and Win32_NetworkAdapterConfiguration's IPAddress array.</summary>
        Private Shared Sub AddNetworkAdapters(colFound As ManagementObjectCollection)
            For Each nicAdapter In NetworkInterface.GetAllNetworkInterfaces()
                Dim arrMac = nicAdapter.GetPhysicalAddress().GetAddressBytes()
                Dim arrAddresses = nicAdapter.GetIPProperties().UnicastAddresses.Select(Function(ipAddress) ipAddress.Address.ToString()).ToArray()
                Dim pszType As String = If(nicAdapter.NetworkInterfaceType = NetworkInterfaceType.Ethernet, "Ethernet 802.3",
                                        If(nicAdapter.NetworkInterfaceType = NetworkInterfaceType.Wireless80211, "Wireless", nicAdapter.NetworkInterfaceType.ToString()))
                AddInstance(colFound, "Name", nicAdapter.Name, "AdapterType", pszType,
                            "MACAddress", If(arrMac.Length = 0, Nothing, String.Join(":", arrMac.Select(Function(bytPart) bytPart.ToString("X2")))),
                            "IPAddress", If(arrAddresses.Length = 0, Nothing, arrAddresses))
            Next
        End Sub

        ''' <summary>Display controllers (PCI class 03) with their vendor and device numbers.</summary>
        Private Shared Sub AddVideoControllers(colFound As ManagementObjectCollection)
            If Not Directory.Exists("/sys/bus/pci/devices") Then Return
            For Each pszDevice In Directory.GetDirectories("/sys/bus/pci/devices")
                If Not ReadText(pszDevice & "/class").StartsWith("0x03") Then Continue For
                Dim pszVendor = ReadText(pszDevice & "/vendor").Replace("0x", "")
                Dim scrPrimary = Windows.Forms.Screen.PrimaryScreen.Bounds
                ' VideoModeDescription holds only the primary screen's width and height, and every
                ' controller gets that same value. WMI gives each controller its own mode, with
                ' the colour count appended.
                AddInstance(colFound, "AdapterCompatibility", pszVendor, "Description", "Display controller " & pszVendor & ":" & ReadText(pszDevice & "/device").Replace("0x", ""),
                            "VideoModeDescription", scrPrimary.Width & " x " & scrPrimary.Height, "MaxNumberControlled", Nothing)
            Next
        End Sub

        ''' <summary>Input devices of /proc/bus/input/devices with a mouse handler; PointingType 3 is a mouse, 7 a touch pad.</summary>
        Private Shared Sub AddPointingDevices(colFound As ManagementObjectCollection)
            For Each pszBlock In Regex.Split(ReadText("/proc/bus/input/devices"), "\n\s*\n")
                If Not Regex.IsMatch(pszBlock, "^H:.*\bmouse\d", RegexOptions.Multiline) Then Continue For
                Dim pszName = Regex.Match(pszBlock, "^N: Name=""(.*)""", RegexOptions.Multiline).Groups(1).Value
                AddInstance(colFound, "Description", pszName, "Manufacturer", Regex.Match(pszBlock, "Vendor=(\w+)").Groups(1).Value,
                            "PointingType", If(pszName.IndexOf("touchpad", StringComparison.OrdinalIgnoreCase) >= 0, 7, 3),
                            "Handedness", If(Windows.Forms.SystemInformation.MouseButtonsSwapped, 3, 2))
            Next
        End Sub
    End Class

End Namespace
