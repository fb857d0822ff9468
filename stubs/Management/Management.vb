' Stand-in for System.Management, the .NET Framework's client of WMI (Windows Management
' Instrumentation), which is a Windows service. It answers the System Info panel's six queries
' ("SELECT * FROM Win32_Processor" and the like) from what Linux tells in /proc and /sys: one
' object per instance found, each WMI property mapped to its Linux source, Nothing where Linux
' doesn't know it. Any other class raises ManagementException, as WMI does.
Namespace Global.System.Management

    ''' <summary>
    ''' Carries only a message. The ManagementException in System.Management also exposes an
    ''' ErrorCode, such as NotFound or InvalidClass, and code that catches this one cannot read it.
    ''' </summary>
    Public Class ManagementException
        Inherits Exception

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    ' One instance of a WMI class: its properties by name.
    Public Class ManagementObject
        Private ReadOnly values As Dictionary(Of String, Object)

        Friend Sub New(values As Dictionary(Of String, Object))
            Me.values = values
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                If Not values.ContainsKey(propertyName) Then Throw New ManagementException("Not found")
                Return values(propertyName)
            End Get
        End Property
    End Class

    Public Class ManagementObjectCollection
        Inherits ObjectModel.ReadOnlyCollection(Of ManagementObject)

        Friend Sub New(list As IList(Of ManagementObject))
            MyBase.New(list)
        End Sub
    End Class

    Public Class ManagementObjectSearcher
        Private ReadOnly queryString As String

        ' The scope is root\CIMV2, where the Win32 classes live.
        Public Sub New(scope As String, queryString As String)
            ' The scope argument is dropped, so every scope answers the same classes.
            ' System.Management instead runs the query in the WMI namespace the scope names, and
            ' throws for a namespace that doesn't exist.
            Me.queryString = queryString
        End Sub

        ' Runs the query: "SELECT * FROM class" gives every instance of the class.
        Public Function [Get]() As ManagementObjectCollection
            ' Only the class name after FROM is read. A WHERE clause is ignored, so every instance
            ' comes back, and a property list after SELECT is ignored, so each object carries all
            ' of the class's properties. WMI filters instances by the WHERE clause and returns
            ' only the selected properties.
            Dim m As Match = Regex.Match(queryString, "\bFROM\s+(\w+)", RegexOptions.IgnoreCase)
            Dim cls As WmiClass = Nothing
            If Not m.Success OrElse Not WmiClasses.TryGetValue(m.Groups(1).Value, cls) Then Throw New ManagementException("Invalid class")
            Return New ManagementObjectCollection(cls.Instances().Select(Function(r) New ManagementObject(cls.Values(r))).ToList())
        End Function
    End Class

    ' What Linux tells about one instance, by key; a missing key reads as Nothing.
    Friend Class Src
        Inherits Dictionary(Of String, String)

        Default Public Shadows Property Item(key As String) As String
            Get
                Dim value As String = Nothing
                TryGetValue(key, value)
                Return value
            End Get
            Set(value As String)
                MyBase.Item(key) = value
            End Set
        End Property
    End Class

    ' A WMI class: how to find its instances on Linux and where each property comes from.
    Friend Class WmiClass
        Public Instances As Func(Of IEnumerable(Of Src))
        Public Unknown As String ' properties Linux doesn't tell, always Nothing
        Public Props As Dictionary(Of String, Func(Of Src, Object))

        Public Function Values(r As Src) As Dictionary(Of String, Object)
            Dim v As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            For Each name In Unknown.Split(" "c)
                v(name) = Nothing
            Next
            For Each p In Props
                v(p.Key) = p.Value(r)
            Next
            Return v
        End Function
    End Class

    Friend Module LinuxSources

        Friend ReadOnly WmiClasses As New Dictionary(Of String, WmiClass)(StringComparer.OrdinalIgnoreCase) From {
            {"Win32_Processor", New WmiClass With {
                .Instances = AddressOf Processors,
                .Unknown = "CurrentVoltage ExtClock Family L2CacheSpeed ProcessorId SocketDesignation UpgradeMethod VoltageCaps",
                .Props = New Dictionary(Of String, Func(Of Src, Object)) From {
                    {"Caption", Function(r) If(r("cpu family") Is Nothing, Nothing, $"{If(Not Environment.Is64BitOperatingSystem, "x86", If(r("vendor_id") = "AuthenticAMD", "AMD64", "Intel64"))} Family {r("cpu family")} Model {r("model")} Stepping {r("stepping")}")},
                    {"CpuStatus", Function(r) 1US}, ' enabled: it runs this code
                    {"CurrentClockSpeed", Function(r) N(Of UInt32)(r("cpu MHz"))},
                    {"DataWidth", Function(r) If(r("flags") Is Nothing, Nothing, CObj(If(Flag(r, "lm"), 64US, 32US)))},
                    {"DeviceID", Function(r) r("DeviceID")},
                    {"L2CacheSize", Function(r) N(Of UInt32)(r("L2"))},
                    {"LoadPercentage", Function(r) N(Of UInt16)(r("load"))},
                    {"Manufacturer", Function(r) r("vendor_id")},
                    {"MaxClockSpeed", Function(r) N(Of UInt32)(Read($"/sys/devices/system/cpu/cpu{r("processor")}/cpufreq/cpuinfo_max_freq"), 1000)},
                    {"Name", Function(r) r("model name")},
                    {"ProcessorType", Function(r) 3US}, ' central processor
                    {"Revision", Function(r) If(r("model") Is Nothing, Nothing, CObj(CUShort(CInt(r("model")) * 256 + CInt(r("stepping")))))}}}},
            {"Win32_OperatingSystem", New WmiClass With {
                .Instances = AddressOf OperatingSystems,
                .Unknown = "BuildType CountryCode CSDVersion DataExecutionPrevention_32BitApplications DataExecutionPrevention_Drivers " &
                    "DataExecutionPrevention_SupportPolicy Debug Description Distributed EncryptionLevel ForegroundApplicationBoost InstallDate " &
                    "LargeSystemCache Manufacturer MaxProcessMemorySize NumberOfLicensedUsers NumberOfUsers Organization OSProductSuite " &
                    "OtherTypeDescription PlusProductID PlusVersionNumber ProductType QuantumLength QuantumType RegisteredUser " &
                    "ServicePackMajorVersion ServicePackMinorVersion SuiteMask SystemDirectory SystemDrive WindowsDirectory",
                .Props = New Dictionary(Of String, Func(Of Src, Object)) From {
                    {"BootDevice", Function(r) If(MountedAt("/boot"), MountedAt("/"))},
                    {"BuildNumber", Function(r) Read("/proc/sys/kernel/version")?.Split(" "c)(0).TrimStart("#"c)},
                    {"Caption", Function(r) r("PRETTY_NAME")},
                    {"CodeSet", Function(r) CStr(Text.Encoding.Default.CodePage)},
                    {"CreationClassName", Function(r) "Win32_OperatingSystem"},
                    {"CSCreationClassName", Function(r) "Win32_ComputerSystem"},
                    {"CSName", Function(r) Environment.MachineName},
                    {"CurrentTimeZone", Function(r) CShort(TimeZoneInfo.Local.GetUtcOffset(DateTime.Now).TotalMinutes)},
                    {"DataExecutionPrevention_Available", Function(r) If(r("flags") Is Nothing, Nothing, CObj(Flag(r, "nx")))},
                    {"FreePhysicalMemory", Function(r) Kb(r, "MemAvailable")},
                    {"FreeSpaceInPagingFiles", Function(r) Kb(r, "SwapFree")},
                    {"FreeVirtualMemory", Function(r) Kb(r, "MemAvailable", "SwapFree")},
                    {"LastBootUpTime", Function(r) Cim(DateTime.Now.AddSeconds(-Double.Parse(Read("/proc/uptime").Split(" "c)(0), CultureInfo.InvariantCulture)))},
                    {"LocalDateTime", Function(r) Cim(DateTime.Now)},
                    {"Locale", Function(r) CultureInfo.CurrentCulture.LCID.ToString("X4")},
                    {"MaxNumberOfProcesses", Function(r) N(Of UInt32)(Read("/proc/sys/kernel/pid_max"))},
                    {"Name", Function(r) $"{r("PRETTY_NAME")}|/|{MountedAt("/")}"},
                    {"NumberOfProcesses", Function(r) CUInt(Dirs("/proc", "*").Count(Function(d) Path.GetFileName(d).All(AddressOf Char.IsDigit)))},
                    {"OSLanguage", Function(r) CUInt(CultureInfo.CurrentUICulture.LCID)},
                    {"OSType", Function(r) 36US}, ' LINUX in CIM's list
                    {"Primary", Function(r) True},
                    {"SerialNumber", Function(r) Read("/etc/machine-id")},
                    {"SizeStoredInPagingFiles", Function(r) Kb(r, "SwapTotal")},
                    {"Status", Function(r) "OK"},
                    {"SystemDevice", Function(r) MountedAt("/")},
                    {"TotalSwapSpaceSize", Function(r) Kb(r, "SwapTotal")},
                    {"TotalVirtualMemorySize", Function(r) Kb(r, "MemTotal", "SwapTotal")},
                    {"TotalVisibleMemorySize", Function(r) Kb(r, "MemTotal")},
                    {"Version", Function(r) Read("/proc/sys/kernel/osrelease")}}}},
            {"Win32_BaseBoard", New WmiClass With {
                .Instances = AddressOf Firmware,
                .Unknown = "Depth Height InstallDate Model OtherIdentifyingInfo PartNumber RequirementsDescription SKU SlotLayout SpecialRequirements Status Weight Width",
                .Props = New Dictionary(Of String, Func(Of Src, Object)) From {
                    {"Caption", Function(r) "Base Board"},
                    {"ConfigOptions", Function(r) DmiStrings(12)},
                    {"CreationClassName", Function(r) "Win32_BaseBoard"},
                    {"Description", Function(r) "Base Board"},
                    {"HostingBoard", Function(r) BoardFlag(0)},
                    {"HotSwappable", Function(r) BoardFlag(4)},
                    {"Manufacturer", Function(r) Dmi("board_vendor")},
                    {"Name", Function(r) "Base Board"},
                    {"PoweredOn", Function(r) True},
                    {"Product", Function(r) Dmi("board_name")},
                    {"Removable", Function(r) BoardFlag(2)},
                    {"Replaceable", Function(r) BoardFlag(3)},
                    {"RequiresDaughterBoard", Function(r) BoardFlag(1)},
                    {"SerialNumber", Function(r) Dmi("board_serial")},
                    {"Tag", Function(r) "Base Board"},
                    {"Version", Function(r) Dmi("board_version")}}}},
            {"Win32_BIOS", New WmiClass With {
                .Instances = AddressOf Firmware,
                .Unknown = "BuildNumber OtherTargetOS Status TargetOperatingSystem Version",
                .Props = New Dictionary(Of String, Func(Of Src, Object)) From {
                    {"BIOSVersion", Function(r) If(Dmi("bios_version") Is Nothing, Nothing, {Dmi("bios_version")})},
                    {"CurrentLanguage", Function(r) DmiString(13, &H15)},
                    {"Description", Function(r) Dmi("bios_version")},
                    {"InstallableLanguages", Function(r) DmiByte(13, 4)},
                    {"ListOfLanguages", Function(r) DmiStrings(13)},
                    {"Manufacturer", Function(r) Dmi("bios_vendor")},
                    {"Name", Function(r) Dmi("bios_version")},
                    {"PrimaryBIOS", Function(r) True},
                    {"ReleaseDate", Function(r) CimDate(Dmi("bios_date"))},
                    {"SerialNumber", Function(r) Dmi("product_serial")},
                    {"SMBIOSBIOSVersion", Function(r) Dmi("bios_version")},
                    {"SMBIOSMajorVersion", Function(r) SmbiosVersion(0)},
                    {"SMBIOSMinorVersion", Function(r) SmbiosVersion(1)},
                    {"SMBIOSPresent", Function(r) Directory.Exists("/sys/firmware/dmi/tables")},
                    {"SoftwareElementID", Function(r) Dmi("bios_version")},
                    {"SoftwareElementState", Function(r) 3US}}}}, ' running
            {"Win32_VideoController", New WmiClass With {
                .Instances = AddressOf VideoControllers,
                .Unknown = "AcceleratorCapabilities AdapterDACType CapabilityDescriptions ColorTableEntries ConfigManagerUserConfig " &
                    "CurrentNumberOfColumns CurrentNumberOfRows CurrentRefreshRate CurrentScanMode DeviceSpecificPens DitherType DriverDate " &
                    "ErrorCleared ErrorDescription ICMIntent ICMMethod InfFilename InfSection InstallDate LastErrorCode MaxMemorySupported " &
                    "MaxNumberControlled MaxRefreshRate MinRefreshRate Monochrome NumberOfColorPlanes NumberOfVideoPages ProtocolSupported " &
                    "ReservedSystemPaletteEntries SpecificationVersion Status StatusInfo SystemPaletteEntries TimeOfLastReset " &
                    "VideoArchitecture VideoMemoryType VideoMode VideoProcessor",
                .Props = New Dictionary(Of String, Func(Of Src, Object)) From {
                    {"AdapterCompatibility", Function(r) r("vendor")},
                    {"AdapterRAM", Function(r) If(r("vram") Is Nothing, Nothing, CObj(CUInt(Math.Min(CDec(r("vram")), UInteger.MaxValue))))},
                    {"Availability", AddressOf Availability},
                    {"Caption", Function(r) If(r("product"), r("DRIVER"))},
                    {"ConfigManagerErrorCode", AddressOf ConfigManagerErrorCode},
                    {"CreationClassName", Function(r) "Win32_VideoController"},
                    {"CurrentBitsPerPixel", Function(r) N(Of UInt32)(r("bpp"))},
                    {"CurrentHorizontalResolution", Function(r) N(Of UInt32)(r("width"))},
                    {"CurrentNumberOfColors", Function(r) N(Of UInt64)(r("colors"))},
                    {"CurrentVerticalResolution", Function(r) N(Of UInt32)(r("height"))},
                    {"Description", Function(r) If(r("product"), r("DRIVER"))},
                    {"DeviceID", Function(r) r("DeviceID")},
                    {"DriverVersion", Function(r) r("DriverVersion")},
                    {"InstalledDisplayDrivers", Function(r) r("DRIVER")},
                    {"Name", Function(r) If(r("product"), r("DRIVER"))},
                    {"PNPDeviceID", Function(r) r("MODALIAS")},
                    {"PowerManagementCapabilities", AddressOf PowerManagementCapabilities},
                    {"PowerManagementSupported", Function(r) If(r("control") Is Nothing, Nothing, CObj(r("control") = "auto"))},
                    {"SystemCreationClassName", Function(r) "Win32_ComputerSystem"},
                    {"SystemName", Function(r) Environment.MachineName},
                    {"VideoModeDescription", Function(r) If(r("colors") Is Nothing, Nothing, $"{r("width")} x {r("height")} x {r("colors")} colors")}}}},
            {"Win32_SoundDevice", New WmiClass With {
                .Instances = AddressOf SoundDevices,
                .Unknown = "ConfigManagerUserConfig DMABufferSize ErrorCleared ErrorDescription InstallDate LastErrorCode MPU401Address Status StatusInfo",
                .Props = New Dictionary(Of String, Func(Of Src, Object)) From {
                    {"Availability", AddressOf Availability},
                    {"Caption", Function(r) r("name")},
                    {"ConfigManagerErrorCode", AddressOf ConfigManagerErrorCode},
                    {"CreationClassName", Function(r) "Win32_SoundDevice"},
                    {"Description", Function(r) r("longname")},
                    {"DeviceID", Function(r) r("DeviceID")},
                    {"Manufacturer", Function(r) r("vendor")},
                    {"Name", Function(r) r("name")},
                    {"PNPDeviceID", Function(r) r("MODALIAS")},
                    {"PowerManagementCapabilities", AddressOf PowerManagementCapabilities},
                    {"PowerManagementSupported", Function(r) If(r("control") Is Nothing, Nothing, CObj(r("control") = "auto"))},
                    {"ProductName", Function(r) r("name")},
                    {"SystemCreationClassName", Function(r) "Win32_ComputerSystem"},
                    {"SystemName", Function(r) Environment.MachineName}}}}}

#Region "Instances"

        ' One processor per physical package (socket), described by its first logical processor in
        ' /proc/cpuinfo; its load is measured over a quarter second from /proc/stat.
        Private Function Processors() As IEnumerable(Of Src)
            Dim packages = CpuBlocks().GroupBy(Function(r) r("physical id")).ToList()
            Dim before = packages.Select(Function(g) Ticks(g)).ToList()
            Threading.Thread.Sleep(250)
            Return packages.Select(Function(g, i)
                                       Dim r As Src = g.First()
                                       Dim after = Ticks(g)
                                       Dim total = after(1) - before(i)(1)
                                       r("DeviceID") = "CPU" & i
                                       r("load") = CStr(If(total = 0, 0, CInt(100 * (total - after(0) + before(i)(0)) / total)))
                                       r("L2") = L2Size(g)
                                       Return r
                                   End Function).ToList()
        End Function

        Private Function OperatingSystems() As IEnumerable(Of Src)
            Dim r = Pairs(Read("/proc/meminfo"), ":"c)
            For Each p In Pairs(Read("/etc/os-release"), "="c)
                r(p.Key) = p.Value
            Next
            r("flags") = CpuBlocks()(0)("flags")
            Return {r}
        End Function

        ' The board and its BIOS: WMI always answers one of each, filled from DMI tables where the
        ' firmware gave Linux any.
        Private Function Firmware() As IEnumerable(Of Src)
            Return {New Src}
        End Function

        ' One per DRM card (card0, card1..., not its connectors such as card0-HDMI-A-1); the
        ' current mode comes from the card's framebuffer, when it has one. With no DRM card, WMI
        ' still answers the adapter the desktop is drawn on: the screen, with its mode.
        Private Function VideoControllers() As IEnumerable(Of Src)
            Dim cards = Dirs("/sys/class/drm", "card*").Where(Function(d) Regex.IsMatch(Path.GetFileName(d), "^card\d+$")).Select(
                Function(d)
                    Dim r = Device(d & "/device", Path.GetFileName(d))
                    Dim fb = Dirs(d & "/device/graphics", "fb*").FirstOrDefault()
                    r("vram") = Read(d & "/device/mem_info_vram_total")
                    r("bpp") = If(fb Is Nothing, Nothing, Read(fb & "/bits_per_pixel"))
                    Dim size = If(fb Is Nothing, Nothing, Read(fb & "/virtual_size")?.Split(","c)) ' "1920,1080"
                    r("width") = size?(0)
                    r("height") = size?(1)
                    r("colors") = If(r("bpp") Is Nothing, Nothing, CStr(1UL << CInt(r("bpp"))))
                    Return r
                End Function).ToList()
            If cards.Count > 0 Then Return cards
            Dim screen = Windows.Forms.Screen.PrimaryScreen
            Return {New Src From {{"DeviceID", "VideoController1"}, {"width", CStr(screen.Bounds.Width)}, {"height", CStr(screen.Bounds.Height)},
                                  {"bpp", CStr(screen.BitsPerPixel)}, {"colors", CStr(1UL << screen.BitsPerPixel)}}}
        End Function

        ' One per ALSA card in /proc/asound/cards, whose entries read
        ' " 0 [PCH            ]: HDA-Intel - HDA Intel PCH" and then the card's long name.
        Private Function SoundDevices() As IEnumerable(Of Src)
            Dim lines = If(Read("/proc/asound/cards"), "").Split(CChar(vbLf))
            Dim cards As New List(Of Src)
            For i = 0 To lines.Length - 1
                Dim m = Regex.Match(lines(i), "^\s*(\d+) \[.*\]: .*? - (.*)$")
                If m.Success Then
                    Dim r = Device($"/sys/class/sound/card{m.Groups(1).Value}/device", "card" & m.Groups(1).Value)
                    r("name") = m.Groups(2).Value.Trim()
                    r("longname") = If(i + 1 < lines.Length, lines(i + 1).Trim(), Nothing)
                    cards.Add(r)
                End If
            Next
            Return cards
        End Function

        ' A device's driver, ids, names and power state from its sysfs folder.
        Private Function Device(dir As String, id As String) As Src
            Dim r = Pairs(Read(dir & "/uevent"), "="c)
            r("DeviceID") = id
            r("control") = Read(dir & "/power/control")
            r("runtime") = Read(dir & "/power/runtime_status")
            ' Built-in drivers carry the kernel's version.
            r("DriverVersion") = If(Read(dir & "/driver/module/version"), If(r("DRIVER") Is Nothing, Nothing, Read("/proc/sys/kernel/osrelease")))
            Dim names = PciNames(r("PCI_ID"))
            r("vendor") = names(0)
            r("product") = names(1)
            Return r
        End Function

#End Region

#Region "Properties shared by the device classes"

        Private Function Availability(r As Src) As Object
            Return If(r("runtime") = "suspended", 14US, 3US) ' power save (low power mode), or running
        End Function

        Private Function ConfigManagerErrorCode(r As Src) As Object
            If r("MODALIAS") Is Nothing Then Return Nothing ' not a device Linux lists: the screen
            Return If(r("DRIVER") Is Nothing, 28UI, 0UI) ' no driver installed, or working
        End Function

        ' Runtime power management "auto" is 3 (enabled) and 4 (power saving entered automatically);
        ' "on" keeps the device powered, 2 (disabled).
        Private Function PowerManagementCapabilities(r As Src) As Object
            If r("control") Is Nothing Then Return Nothing
            Return If(r("control") = "auto", {3US, 4US}, {2US})
        End Function

#End Region

#Region "Linux sources"

        ' A file's bytes, Nothing when it is missing or unreadable (several DMI files are root's
        ' only). Read in a loop, since /proc and /sys files don't tell their length.
        Private Function Bytes(path As String) As Byte()
            Try
                Using f = File.OpenRead(path), m As New MemoryStream
                    f.CopyTo(m)
                    Return m.ToArray()
                End Using
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Private Function Read(path As String) As String
            Dim b = Bytes(path)
            Return If(b Is Nothing, Nothing, Text.Encoding.UTF8.GetString(b).Trim())
        End Function

        Private Function Dirs(path As String, pattern As String) As String()
            Return If(Directory.Exists(path), Directory.GetDirectories(path, pattern), New String() {})
        End Function

        ' "key: value" or "KEY=value" lines; values lose their quotes and a " kB" unit.
        Private Function Pairs(text As String, separator As Char) As Src
            Dim r As New Src
            For Each line In If(text, "").Split(CChar(vbLf))
                Dim i = line.IndexOf(separator)
                If i > 0 Then r(line.Substring(0, i).Trim()) = Regex.Replace(line.Substring(i + 1).Trim(), "^""|""$| kB$", "")
            Next
            Return r
        End Function

        ' A number as the WMI integer type T, from text in units scale times smaller; Nothing stays Nothing.
        Private Function N(Of T)(text As String, Optional scale As Decimal = 1) As Object
            If text Is Nothing Then Return Nothing
            Return Convert.ChangeType(Math.Round(Decimal.Parse(text, CultureInfo.InvariantCulture) / scale), GetType(T))
        End Function

        ' The sum of /proc/meminfo entries, in KB as WMI gives memory.
        Private Function Kb(r As Src, ParamArray keys() As String) As Object
            If keys.Any(Function(k) r(k) Is Nothing) Then Return Nothing
            Return CULng(keys.Sum(Function(k) CLng(r(k))))
        End Function

        ' A CIM datetime as WMI gives it: yyyyMMddHHmmss.ffffff and the offset from UTC in minutes.
        Private Function Cim(t As DateTime) As String
            Dim offset = If(t.Kind = DateTimeKind.Local, CInt(TimeZoneInfo.Local.GetUtcOffset(t).TotalMinutes), 0)
            Return t.ToString("yyyyMMddHHmmss.ffffff", CultureInfo.InvariantCulture) & If(offset < 0, "-", "+") & Math.Abs(offset).ToString("000")
        End Function

        ' A firmware date, MM/dd/yyyy, as a CIM datetime.
        Private Function CimDate(text As String) As String
            Dim t As DateTime
            Return If(DateTime.TryParseExact(text, {"MM/dd/yyyy", "MM/dd/yy"}, CultureInfo.InvariantCulture, DateTimeStyles.None, t), Cim(t), Nothing)
        End Function

        Private Function CpuBlocks() As List(Of Src)
            Return Read("/proc/cpuinfo").Split({vbLf & vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(b) Pairs(b, ":"c)).Where(Function(r) r("processor") IsNot Nothing).ToList()
        End Function

        Private Function Flag(r As Src, name As String) As Boolean
            Return (" " & r("flags") & " ").Contains(" " & name & " ")
        End Function

        ' Jiffies of a package's processors in /proc/stat: {idle and iowait, all}.
        Private Function Ticks(cpus As IEnumerable(Of Src)) As Long()
            Dim names = cpus.Select(Function(r) "cpu" & r("processor")).ToList()
            Dim t(1) As Long
            For Each f In Read("/proc/stat").Split(CChar(vbLf)).Select(Function(l) l.Split(" "c)).Where(Function(l) names.Contains(l(0)))
                t(0) += CLng(f(4)) + CLng(f(5))
                t(1) += f.Skip(1).Take(8).Sum(Function(x) CLng(x))
            Next
            Return t
        End Function

        ' A package's level 2 caches in KB, a cache its processors share counted once.
        Private Function L2Size(cpus As IEnumerable(Of Src)) As String
            Dim caches = (From r In cpus, d In Dirs($"/sys/devices/system/cpu/cpu{r("processor")}/cache", "index*")
                          Where Read(d & "/level") = "2" Select Read(d & "/shared_cpu_list") & " " & Read(d & "/size")).Distinct().ToList()
            Return If(caches.Count = 0, Nothing, CStr(caches.Sum(Function(c) CLng(c.Split(" "c)(1).TrimEnd("K"c)))))
        End Function

        ' The device mounted at a folder (the last mount there covers the others).
        Private Function MountedAt(folder As String) As String
            Return Read("/proc/mounts").Split(CChar(vbLf)).Select(Function(l) l.Split(" "c)).LastOrDefault(Function(f) f(1) = folder)?(0)
        End Function

        ' Vendor and device names for a PCI_ID such as "8086:46A6", from pci.ids when installed.
        Private Function PciNames(pciId As String) As String()
            Dim names(1) As String
            Dim ids = {"/usr/share/misc/pci.ids", "/usr/share/hwdata/pci.ids"}.FirstOrDefault(Function(p) File.Exists(p))
            If pciId Is Nothing OrElse ids Is Nothing Then Return names
            Dim parts = pciId.ToLowerInvariant().Split(":"c)
            For Each line In File.ReadLines(ids)
                If names(0) Is Nothing Then
                    If line.StartsWith(parts(0) & "  ") Then names(0) = line.Substring(6)
                ElseIf line.StartsWith(vbTab & parts(1) & "  ") Then
                    names(1) = line.Substring(7)
                    Exit For
                ElseIf Not line.StartsWith(vbTab) AndAlso Not line.StartsWith("#") AndAlso line <> "" Then
                    Exit For ' the next vendor
                End If
            Next
            Return names
        End Function

        Private Function Dmi(name As String) As String
            Return Read("/sys/class/dmi/id/" & name)
        End Function

        ' The first SMBIOS structure of a type, as the firmware gave it.
        Private Function DmiRaw(type As Integer) As Byte()
            Return Bytes($"/sys/firmware/dmi/entries/{type}-0/raw")
        End Function

        ' The strings after a structure's formatted part, whose length is its second byte.
        Private Function DmiStrings(type As Integer) As String()
            Dim raw = DmiRaw(type)
            If raw Is Nothing Then Return Nothing
            Return Text.Encoding.ASCII.GetString(raw, raw(1), raw.Length - raw(1)).Split({ChrW(0)}, StringSplitOptions.RemoveEmptyEntries)
        End Function

        Private Function DmiByte(type As Integer, offset As Integer) As Object
            Dim raw = DmiRaw(type)
            Return If(raw Is Nothing OrElse raw(1) <= offset, Nothing, CObj(CUShort(raw(offset))))
        End Function

        ' The string whose number (counted from 1) is a structure's byte at offset.
        Private Function DmiString(type As Integer, offset As Integer) As String
            Dim number = DmiByte(type, offset)
            Return If(number Is Nothing OrElse number = 0, Nothing, DmiStrings(type)(number - 1))
        End Function

        ' A bit of the board's feature flags (structure type 2, byte 9).
        Private Function BoardFlag(bit As Integer) As Object
            Dim flags = DmiByte(2, 9)
            Return If(flags Is Nothing, Nothing, CObj(((CInt(flags) >> bit) And 1) = 1))
        End Function

        ' The SMBIOS major (0) or minor (1) version: bytes 6 and 7 of a "_SM_" entry point, 7 and 8 of "_SM3_".
        Private Function SmbiosVersion(i As Integer) As Object
            Dim e = Bytes("/sys/firmware/dmi/tables/smbios_entry_point")
            Return If(e Is Nothing, Nothing, CObj(CUShort(e(If(e(3) = AscW("3"c), 7, 6) + i))))
        End Function

#End Region

    End Module

End Namespace
