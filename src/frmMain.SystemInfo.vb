' Fills the form's InfoBoxmain list with processor, motherboard or operating-system details read
' through WMI, for repairs or troubleshooting. Each of the three routines runs a WQL SELECT *
' query for one class in the root\CIMV2 namespace, clears the list, and then writes a header block
' followed by one "Label: value" line per chosen property for every instance returned. Because
' each routine clears the list before writing, calling one replaces whatever another routine
' wrote; the output never accumulates. WMI failures are caught as ManagementException and reported
' through NotifyMsg with the failing routine's name, while other exception types pass up to the
' caller.
Imports System.Management

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "System Information Gathering"

    ''This method has been added to gather system information for repairs or trouble shooting.

#Region "Computer information methods"

    ''This function obtains the computer's processor information
    Private Sub GetSystemInfo_CPU()
        ' The Try also covers the list clear and every Add, so a WMI failure partway through
        ' enumeration leaves the lines already written in the list.
        Try

            Dim query As String = "SELECT * FROM Win32_Processor"
            ' Constructing the searcher does not run the query; it runs when Get is enumerated in
            ' the For Each below, which is where a ManagementException can surface.
            Dim search As New Management.ManagementObjectSearcher("root\CIMV2", query)
            ' Clearing before the loop means a query that returns no instances leaves the list
            ' empty with no message shown.
            InfoBoxmain.Items.Clear()

            ' One pass per processor instance. A machine reporting two processors gets two blocks,
            ' each with 4 header lines and 20 property lines, for 48 items in all.
            For Each info As Management.ManagementObject In search.Get
                ' A blank line, the title and two more blank lines separate one instance's block
                ' from the next.
                InfoBoxmain.Items.Add("")
                InfoBoxmain.Items.Add(" Win32 Processor Information... ")
                InfoBoxmain.Items.Add("")
                InfoBoxmain.Items.Add("")

                ' The indexer returns Object and & converts it with Visual Basic rules, so a
                ' property that WMI leaves unset comes back as Nothing and the line shows the
                ' label with nothing after the colon.
                InfoBoxmain.Items.Add("Caption: " & info("Caption"))
                InfoBoxmain.Items.Add("CpuStatus: " & info("CpuStatus"))
                InfoBoxmain.Items.Add("CurrentClockSpeed: " & info("CurrentClockSpeed"))
                InfoBoxmain.Items.Add("CurrentVoltage: " & info("CurrentVoltage"))
                InfoBoxmain.Items.Add("DataWidth: " & info("DataWidth"))
                InfoBoxmain.Items.Add("DeviceID: " & info("DeviceID"))
                InfoBoxmain.Items.Add("ExtClock: " & info("ExtClock"))
                InfoBoxmain.Items.Add("Family: " & info("Family"))
                InfoBoxmain.Items.Add("L2CacheSize: " & info("L2CacheSize"))
                InfoBoxmain.Items.Add("L2CacheSpeed: " & info("L2CacheSpeed"))
                InfoBoxmain.Items.Add("LoadPercentage: " & info("LoadPercentage"))
                InfoBoxmain.Items.Add("Manufacturer: " & info("Manufacturer"))
                InfoBoxmain.Items.Add("MaxClockSpeed: " & info("MaxClockSpeed"))
                InfoBoxmain.Items.Add("Name: " & info("Name"))
                InfoBoxmain.Items.Add("ProcessorId: " & info("ProcessorId"))
                InfoBoxmain.Items.Add("ProcessorType: " & info("ProcessorType"))
                InfoBoxmain.Items.Add("Revision: " & info("Revision"))
                InfoBoxmain.Items.Add("SocketDesignation: " & info("SocketDesignation"))
                InfoBoxmain.Items.Add("UpgradeMethod: " & info("UpgradeMethod"))
                InfoBoxmain.Items.Add("VoltageCaps: " & info("VoltageCaps"))

            Next


        Catch ex As ManagementException

            ' GetCurrentMethod().Name resolves to this routine's own name, so the message reads
            ' "...in GetSystemInfo_CPU", followed by a line break and the WMI error text.
            NotifyMsg("An error occurred while querying for WMI data in " & _
                System.Reflection.MethodBase.GetCurrentMethod().Name & vbCrLf & "Error message: " & ex.Message, My.Resources.iconError)
        End Try

    End Sub

    ''This function obatins the computer's motherboard information
    Private Sub GetSystemInfo_MB()
        Try

            ' SELECT * returns every property of the class, so any of the names read below can be
            ' looked up on each returned object.
            Dim query As String = "SELECT * FROM Win32_BaseBoard"
            Dim search As New Management.ManagementObjectSearcher("root\CIMV2", query)
            Dim info As Management.ManagementObject
            ' As in the processor routine, the list is emptied before the query runs, so this
            ' routine's output replaces any earlier output.
            InfoBoxmain.Items.Clear()

            ' One header block and property set is written per baseboard instance WMI returns.
            For Each info In search.Get
                InfoBoxmain.Items.Add("")
                InfoBoxmain.Items.Add(" Win32 Motherboard Information... ")
                InfoBoxmain.Items.Add("")
                InfoBoxmain.Items.Add("")

                InfoBoxmain.Items.Add("Caption: " & info("Caption"))
                ' ConfigOptions is the only property in this routine that is handled as a list of
                ' values rather than one value, so it takes its own branch.
                If info("ConfigOptions") Is Nothing Then
                    ' When the property is unset, the line is still written, with an empty value
                    ' after the label, so the field stays visible in the output.
                    InfoBoxmain.Items.Add("ConfigOptions: " & info("ConfigOptions"))
                Else
                    ' Each element becomes its own line: a value of {"A","B"} yields
                    ' "ConfigOptions: A" and then "ConfigOptions: B". An empty array writes no
                    ' ConfigOptions line at all. A value that is not a string array makes CType
                    ' throw InvalidCastException, which the ManagementException handler does not
                    ' catch.
                    For Each sValue As String In CType(info("ConfigOptions"), String())
                        InfoBoxmain.Items.Add("ConfigOptions: " & sValue)
                    Next
                End If

                ' The remaining baseboard properties are written as single values, with the same
                ' empty-after-colon output for any property WMI leaves unset.
                InfoBoxmain.Items.Add("CreationClassName: " & info("CreationClassName"))
                InfoBoxmain.Items.Add("Depth: " & info("Depth"))
                InfoBoxmain.Items.Add("Description: " & info("Description"))
                InfoBoxmain.Items.Add("Height: " & info("Height"))
                InfoBoxmain.Items.Add("HostingBoard: " & info("HostingBoard"))
                InfoBoxmain.Items.Add("HotSwappable: " & info("HotSwappable"))
                InfoBoxmain.Items.Add("InstallDate: " & info("InstallDate"))
                InfoBoxmain.Items.Add("Manufacturer: " & info("Manufacturer"))
                InfoBoxmain.Items.Add("Model: " & info("Model"))
                InfoBoxmain.Items.Add("Name: " & info("Name"))
                InfoBoxmain.Items.Add("OtherIdentifyingInfo: " & info("OtherIdentifyingInfo"))
                InfoBoxmain.Items.Add("PartNumber: " & info("PartNumber"))
                InfoBoxmain.Items.Add("PoweredOn: " & info("PoweredOn"))
                InfoBoxmain.Items.Add("Product: " & info("Product"))
                InfoBoxmain.Items.Add("Removable: " & info("Removable"))
                InfoBoxmain.Items.Add("Replaceable: " & info("Replaceable"))
                InfoBoxmain.Items.Add("RequirementsDescription: " & info("RequirementsDescription"))
                InfoBoxmain.Items.Add("RequiresDaughterBoard: " & info("RequiresDaughterBoard"))
                InfoBoxmain.Items.Add("SerialNumber: " & info("SerialNumber"))
                InfoBoxmain.Items.Add("SKU: " & info("SKU"))
                InfoBoxmain.Items.Add("SlotLayout: " & info("SlotLayout"))
                InfoBoxmain.Items.Add("SpecialRequirements: " & info("SpecialRequirements"))
                InfoBoxmain.Items.Add("Status: " & info("Status"))
                InfoBoxmain.Items.Add("Tag: " & info("Tag"))
                InfoBoxmain.Items.Add("Version: " & info("Version"))
                InfoBoxmain.Items.Add("Weight: " & info("Weight"))
                InfoBoxmain.Items.Add("Width: " & info("Width"))

            Next


        Catch ex As ManagementException

            ' The reported name here is GetSystemInfo_MB. Any lines written before the failure
            ' stay in the list.
            NotifyMsg("An error occurred while querying for WMI data in " & _
                System.Reflection.MethodBase.GetCurrentMethod().Name & vbCrLf & "Error message: " & ex.Message, My.Resources.iconError)
        End Try

    End Sub

    ''this function obatins the operating system information and loads it into the information window
    Private Sub GetSystemInfo_OS()
        Try

            ' The same query pattern is used against the operating-system class, again returning
            ' every property.
            Dim query As String = "SELECT * FROM Win32_OperatingSystem"
            Dim search As New Management.ManagementObjectSearcher("root\CIMV2", query)
            ' The list is cleared before the query runs, so the operating-system output replaces
            ' anything shown before.
            InfoBoxmain.Items.Clear()

            ' Each returned instance gets its own header and 61 property lines.
            For Each info As Management.ManagementObject In search.Get
                InfoBoxmain.Items.Add("")
                InfoBoxmain.Items.Add(" Win32 Operating System Information... ")
                InfoBoxmain.Items.Add("")
                InfoBoxmain.Items.Add("")
                ' Values are written exactly as WMI returns them after string conversion. Date
                ' properties such as InstallDate, LastBootUpTime and LocalDateTime are shown in
                ' their raw WMI form with no date parsing here.
                InfoBoxmain.Items.Add("BootDevice: " & info("BootDevice"))
                InfoBoxmain.Items.Add("BuildNumber: " & info("BuildNumber"))
                InfoBoxmain.Items.Add("BuildType: " & info("BuildType"))
                InfoBoxmain.Items.Add("Caption: " & info("Caption"))
                InfoBoxmain.Items.Add("CodeSet: " & info("CodeSet"))
                InfoBoxmain.Items.Add("CountryCode: " & info("CountryCode"))
                InfoBoxmain.Items.Add("CreationClassName: " & info("CreationClassName"))
                InfoBoxmain.Items.Add("CSCreationClassName: " & info("CSCreationClassName"))
                InfoBoxmain.Items.Add("CSDVersion: " & info("CSDVersion"))
                InfoBoxmain.Items.Add("CSName: " & info("CSName"))
                InfoBoxmain.Items.Add("CurrentTimeZone: " & info("CurrentTimeZone"))
                InfoBoxmain.Items.Add("DataExecutionPrevention_32BitApplications: " & info("DataExecutionPrevention_32BitApplications"))
                InfoBoxmain.Items.Add("DataExecutionPrevention_Available: " & info("DataExecutionPrevention_Available"))
                InfoBoxmain.Items.Add("DataExecutionPrevention_Drivers: " & info("DataExecutionPrevention_Drivers"))
                InfoBoxmain.Items.Add("DataExecutionPrevention_SupportPolicy: " & info("DataExecutionPrevention_SupportPolicy"))
                InfoBoxmain.Items.Add("Debug: " & info("Debug"))
                InfoBoxmain.Items.Add("Description: " & info("Description"))
                InfoBoxmain.Items.Add("Distributed: " & info("Distributed"))
                InfoBoxmain.Items.Add("EncryptionLevel: " & info("EncryptionLevel"))
                InfoBoxmain.Items.Add("ForegroundApplicationBoost: " & info("ForegroundApplicationBoost"))
                ' Memory and paging-file sizes are concatenated as the raw numbers WMI supplies,
                ' with no unit conversion or number formatting applied.
                InfoBoxmain.Items.Add("FreePhysicalMemory: " & info("FreePhysicalMemory"))
                InfoBoxmain.Items.Add("FreeSpaceInPagingFiles: " & info("FreeSpaceInPagingFiles"))
                InfoBoxmain.Items.Add("FreeVirtualMemory: " & info("FreeVirtualMemory"))
                InfoBoxmain.Items.Add("InstallDate: " & info("InstallDate"))
                InfoBoxmain.Items.Add("LargeSystemCache: " & info("LargeSystemCache"))
                InfoBoxmain.Items.Add("LastBootUpTime: " & info("LastBootUpTime"))
                InfoBoxmain.Items.Add("LocalDateTime: " & info("LocalDateTime"))
                InfoBoxmain.Items.Add("Locale: " & info("Locale"))
                InfoBoxmain.Items.Add("Manufacturer: " & info("Manufacturer"))
                InfoBoxmain.Items.Add("MaxNumberOfProcesses: " & info("MaxNumberOfProcesses"))
                InfoBoxmain.Items.Add("MaxProcessMemorySize: " & info("MaxProcessMemorySize"))
                InfoBoxmain.Items.Add("Name: " & info("Name"))
                InfoBoxmain.Items.Add("NumberOfLicensedUsers: " & info("NumberOfLicensedUsers"))
                InfoBoxmain.Items.Add("NumberOfProcesses: " & info("NumberOfProcesses"))
                InfoBoxmain.Items.Add("NumberOfUsers: " & info("NumberOfUsers"))
                InfoBoxmain.Items.Add("Organization: " & info("Organization"))
                InfoBoxmain.Items.Add("OSLanguage: " & info("OSLanguage"))
                InfoBoxmain.Items.Add("OSProductSuite: " & info("OSProductSuite"))
                InfoBoxmain.Items.Add("OSType: " & info("OSType"))
                InfoBoxmain.Items.Add("OtherTypeDescription: " & info("OtherTypeDescription"))
                InfoBoxmain.Items.Add("PlusProductID: " & info("PlusProductID"))
                InfoBoxmain.Items.Add("PlusVersionNumber: " & info("PlusVersionNumber"))
                InfoBoxmain.Items.Add("Primary: " & info("Primary"))
                InfoBoxmain.Items.Add("ProductType: " & info("ProductType"))
                InfoBoxmain.Items.Add("QuantumLength: " & info("QuantumLength"))
                InfoBoxmain.Items.Add("QuantumType: " & info("QuantumType"))
                InfoBoxmain.Items.Add("RegisteredUser: " & info("RegisteredUser"))
                InfoBoxmain.Items.Add("SerialNumber: " & info("SerialNumber"))
                InfoBoxmain.Items.Add("ServicePackMajorVersion: " & info("ServicePackMajorVersion"))
                InfoBoxmain.Items.Add("ServicePackMinorVersion: " & info("ServicePackMinorVersion"))
                InfoBoxmain.Items.Add("SizeStoredInPagingFiles: " & info("SizeStoredInPagingFiles"))
                InfoBoxmain.Items.Add("Status: " & info("Status"))
                InfoBoxmain.Items.Add("SuiteMask: " & info("SuiteMask"))
                InfoBoxmain.Items.Add("SystemDevice: " & info("SystemDevice"))
                InfoBoxmain.Items.Add("SystemDirectory: " & info("SystemDirectory"))
                InfoBoxmain.Items.Add("SystemDrive: " & info("SystemDrive"))
                InfoBoxmain.Items.Add("TotalSwapSpaceSize: " & info("TotalSwapSpaceSize"))
                InfoBoxmain.Items.Add("TotalVirtualMemorySize: " & info("TotalVirtualMemorySize"))
                InfoBoxmain.Items.Add("TotalVisibleMemorySize: " & info("TotalVisibleMemorySize"))
                InfoBoxmain.Items.Add("Version: " & info("Version"))
                InfoBoxmain.Items.Add("WindowsDirectory: " & info("WindowsDirectory"))

            Next


        Catch ex As ManagementException

            ' The reported name here is GetSystemInfo_OS. Only ManagementException is handled, so
            ' any other exception raised while building the lines propagates to whatever called
            ' this routine.
            NotifyMsg("An error occurred while querying for WMI data in " & _
                System.Reflection.MethodBase.GetCurrentMethod().Name & vbCrLf & "Error message: " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

#End Region

#End Region

End Class
