' Queries WMI in the root\CIMV2 namespace for video controllers and for sound devices, and writes
' each returned property as a "Name: value" line into the form's InfoBoxmain list. Each routine
' clears the list first, so whichever one ran last decides its content. Every matching device gets
' a padded header followed by its properties. Array-valued properties become one line per element,
' while a null scalar shows the label with nothing after it. A ManagementException from the query
' is reported through NotifyMsg, naming the routine, instead of being thrown.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Data.SqlClient
Imports System.Management
Imports System.Security.Cryptography
Imports System.TimeSpan
Imports System.DateTime

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists every Win32_VideoController instance the query returns; with two adapters the list
    ''' holds two header blocks back to back, each followed by the full property list of that
    ''' adapter.
    ''' </summary>
    Private Sub GetSystemInfo_VGA()

        ' define a variable to hold our WMI object
        Dim mos As ManagementObjectSearcher

        ' Comment: to cycle through each Object in the ManagementObjectCollection
        Dim mo As ManagementObject

        ' Only ManagementException is handled; any other exception raised in the loop, for example
        ' from a failed array cast, leaves the method, and the lines already added stay in the
        ' list.
        Try

            ' SELECT * retrieves every property of the class, so each mo("...") lookup below reads
            ' from the fetched instance rather than issuing another query.
            Dim scope_query As String = "SELECT * FROM Win32_VideoController"

            ' define our query based upon the WMI class name and property name
            mos = New ManagementObjectSearcher("root\CIMV2", scope_query)

            ' Clearing before the loop replaces whatever the sound routine or an earlier run left;
            ' if no controller is found the list simply stays empty.
            InfoBoxmain.Items.Clear()

            ' Get() runs the query; each iteration handles one controller and appends its block
            ' below the previous one.
            For Each mo In mos.Get()
                ' Header block: one blank line, the title, then two blank lines before the first
                ' property.
                InfoBoxmain.Items.Add("")
                InfoBoxmain.Items.Add(" Win32 Video Controller Information... ")
                InfoBoxmain.Items.Add("")
                InfoBoxmain.Items.Add("")
                ' Concatenating Nothing yields an empty string, so a missing array still produces
                ' a single "AcceleratorCapabilities: " line with no value.
                If mo("AcceleratorCapabilities") Is Nothing Then
                    InfoBoxmain.Items.Add("AcceleratorCapabilities: " & mo("AcceleratorCapabilities"))
                Else
                    ' The boxed WMI value is cast to a UInt16 array; for {2, 3} this writes
                    ' "AcceleratorCapabilities: 2" and "AcceleratorCapabilities: 3", and an empty
                    ' array writes no line at all.
                    Dim arr_AcceleratorCapabilities() As UInt16 = mo("AcceleratorCapabilities")
                    For Each element1 As UInt16 In arr_AcceleratorCapabilities
                        InfoBoxmain.Items.Add("AcceleratorCapabilities: " & element1)
                    Next
                End If
                InfoBoxmain.Items.Add("AdapterCompatibility: " & mo("AdapterCompatibility"))
                InfoBoxmain.Items.Add("AdapterDACType: " & mo("AdapterDACType"))
                ' The value is written exactly as WMI returns it, with no unit conversion or
                ' formatting.
                InfoBoxmain.Items.Add("AdapterRAM: " & mo("AdapterRAM"))
                InfoBoxmain.Items.Add("Availability: " & mo("Availability"))
                ' Same null-or-array expansion as above, here over a String array, so each
                ' description gets its own labelled line.
                If mo("CapabilityDescriptions") Is Nothing Then
                    InfoBoxmain.Items.Add("CapabilityDescriptions: " & mo("CapabilityDescriptions"))
                Else
                    Dim arr_CapabilityDescriptions() As String = mo("CapabilityDescriptions")
                    For Each element1 As String In arr_CapabilityDescriptions
                        InfoBoxmain.Items.Add("CapabilityDescriptions: " & element1)
                    Next
                End If
                InfoBoxmain.Items.Add("Caption: " & mo("Caption"))
                InfoBoxmain.Items.Add("ColorTableEntries: " & mo("ColorTableEntries"))
                InfoBoxmain.Items.Add("ConfigManagerErrorCode: " & mo("ConfigManagerErrorCode"))
                InfoBoxmain.Items.Add("ConfigManagerUserConfig: " & mo("ConfigManagerUserConfig"))
                InfoBoxmain.Items.Add("CreationClassName: " & mo("CreationClassName"))
                InfoBoxmain.Items.Add("CurrentBitsPerPixel: " & mo("CurrentBitsPerPixel"))
                InfoBoxmain.Items.Add("CurrentHorizontalResolution: " & mo("CurrentHorizontalResolution"))
                InfoBoxmain.Items.Add("CurrentNumberOfColors: " & mo("CurrentNumberOfColors"))
                InfoBoxmain.Items.Add("CurrentNumberOfColumns: " & mo("CurrentNumberOfColumns"))
                InfoBoxmain.Items.Add("CurrentNumberOfRows: " & mo("CurrentNumberOfRows"))
                InfoBoxmain.Items.Add("CurrentRefreshRate: " & mo("CurrentRefreshRate"))
                InfoBoxmain.Items.Add("CurrentScanMode: " & mo("CurrentScanMode"))
                InfoBoxmain.Items.Add("CurrentVerticalResolution: " & mo("CurrentVerticalResolution"))
                InfoBoxmain.Items.Add("Description: " & mo("Description"))
                InfoBoxmain.Items.Add("DeviceID: " & mo("DeviceID"))
                InfoBoxmain.Items.Add("DeviceSpecificPens: " & mo("DeviceSpecificPens"))
                InfoBoxmain.Items.Add("DitherType: " & mo("DitherType"))
                ' WMI delivers datetime properties as strings in its own format, so this line
                ' shows that raw text rather than a converted date.
                InfoBoxmain.Items.Add("DriverDate: " & mo("DriverDate"))
                InfoBoxmain.Items.Add("DriverVersion: " & mo("DriverVersion"))
                InfoBoxmain.Items.Add("ErrorCleared: " & mo("ErrorCleared"))
                InfoBoxmain.Items.Add("ErrorDescription: " & mo("ErrorDescription"))
                InfoBoxmain.Items.Add("ICMIntent: " & mo("ICMIntent"))
                InfoBoxmain.Items.Add("ICMMethod: " & mo("ICMMethod"))
                InfoBoxmain.Items.Add("InfFilename: " & mo("InfFilename"))
                InfoBoxmain.Items.Add("InfSection: " & mo("InfSection"))
                InfoBoxmain.Items.Add("InstallDate: " & mo("InstallDate"))
                InfoBoxmain.Items.Add("InstalledDisplayDrivers: " & mo("InstalledDisplayDrivers"))
                InfoBoxmain.Items.Add("LastErrorCode: " & mo("LastErrorCode"))
                InfoBoxmain.Items.Add("MaxMemorySupported: " & mo("MaxMemorySupported"))
                InfoBoxmain.Items.Add("MaxNumberControlled: " & mo("MaxNumberControlled"))
                InfoBoxmain.Items.Add("MaxRefreshRate: " & mo("MaxRefreshRate"))
                InfoBoxmain.Items.Add("MinRefreshRate: " & mo("MinRefreshRate"))
                InfoBoxmain.Items.Add("Monochrome: " & mo("Monochrome"))
                InfoBoxmain.Items.Add("Name: " & mo("Name"))
                InfoBoxmain.Items.Add("NumberOfColorPlanes: " & mo("NumberOfColorPlanes"))
                InfoBoxmain.Items.Add("NumberOfVideoPages: " & mo("NumberOfVideoPages"))
                InfoBoxmain.Items.Add("PNPDeviceID: " & mo("PNPDeviceID"))
                ' Same pattern again; each power-management code in the array gets its own
                ' labelled line, and a null value still prints the bare label.
                If mo("PowerManagementCapabilities") Is Nothing Then
                    InfoBoxmain.Items.Add("PowerManagementCapabilities: " & mo("PowerManagementCapabilities"))
                Else
                    Dim arr_PowerManagementCapabilities() As UInt16 = mo("PowerManagementCapabilities")
                    For Each element1 As UInt16 In arr_PowerManagementCapabilities
                        InfoBoxmain.Items.Add("PowerManagementCapabilities: " & element1)
                    Next
                End If
                InfoBoxmain.Items.Add("PowerManagementSupported: " & mo("PowerManagementSupported"))
                InfoBoxmain.Items.Add("ProtocolSupported: " & mo("ProtocolSupported"))
                InfoBoxmain.Items.Add("ReservedSystemPaletteEntries: " & mo("ReservedSystemPaletteEntries"))
                InfoBoxmain.Items.Add("SpecificationVersion: " & mo("SpecificationVersion"))
                InfoBoxmain.Items.Add("Status: " & mo("Status"))
                InfoBoxmain.Items.Add("StatusInfo: " & mo("StatusInfo"))
                InfoBoxmain.Items.Add("SystemCreationClassName: " & mo("SystemCreationClassName"))
                InfoBoxmain.Items.Add("SystemName: " & mo("SystemName"))
                InfoBoxmain.Items.Add("SystemPaletteEntries: " & mo("SystemPaletteEntries"))
                InfoBoxmain.Items.Add("TimeOfLastReset: " & mo("TimeOfLastReset"))
                InfoBoxmain.Items.Add("VideoArchitecture: " & mo("VideoArchitecture"))
                InfoBoxmain.Items.Add("VideoMemoryType: " & mo("VideoMemoryType"))
                InfoBoxmain.Items.Add("VideoMode: " & mo("VideoMode"))
                InfoBoxmain.Items.Add("VideoModeDescription: " & mo("VideoModeDescription"))
                InfoBoxmain.Items.Add("VideoProcessor: " & mo("VideoProcessor"))
            Next mo

        Catch err As ManagementException
            ' GetCurrentMethod().Name puts this routine's name into the message, so the notice
            ' shows which query failed; lines added before the failure remain visible.
            NotifyMsg("An error occurred while querying for WMI data in " & System.Reflection.MethodBase.GetCurrentMethod().Name & vbCrLf & "Error message: " & err.Message, My.Resources.iconError)
        End Try


    End Sub


    ''' <summary>
    ''' Same flow as the video routine but over Win32_SoundDevice instances, with a shorter property
    ''' list and only PowerManagementCapabilities expanded as an array.
    ''' </summary>
    Private Sub GetSystemInfo_SOUND()

        ' define a variable to hold our WMI object
        Dim mos As ManagementObjectSearcher

        ' Comment: to cycle through each Object in the ManagementObjectCollection
        Dim mo As ManagementObject

        Try

            Dim scope_query As String = "SELECT * FROM Win32_SoundDevice"

            ' define our query based upon the WMI class name and property name
            mos = New ManagementObjectSearcher("root\CIMV2", scope_query)

            ' Clearing here replaces the video listing or an earlier sound listing; no sound
            ' devices means an empty list.
            InfoBoxmain.Items.Clear()

            For Each mo In mos.Get()
                ' Same padded header layout as the video block, so both listings look alike.
                InfoBoxmain.Items.Add("")
                InfoBoxmain.Items.Add(" Win32 Sound Device Information... ")
                InfoBoxmain.Items.Add("")
                InfoBoxmain.Items.Add("")
                InfoBoxmain.Items.Add("Availability: " & mo("Availability"))
                InfoBoxmain.Items.Add("Caption: " & mo("Caption"))
                InfoBoxmain.Items.Add("ConfigManagerErrorCode: " & mo("ConfigManagerErrorCode"))
                InfoBoxmain.Items.Add("ConfigManagerUserConfig: " & mo("ConfigManagerUserConfig"))
                InfoBoxmain.Items.Add("CreationClassName: " & mo("CreationClassName"))
                InfoBoxmain.Items.Add("Description: " & mo("Description"))
                InfoBoxmain.Items.Add("DeviceID: " & mo("DeviceID"))
                InfoBoxmain.Items.Add("DMABufferSize: " & mo("DMABufferSize"))
                InfoBoxmain.Items.Add("ErrorCleared: " & mo("ErrorCleared"))
                InfoBoxmain.Items.Add("ErrorDescription: " & mo("ErrorDescription"))
                InfoBoxmain.Items.Add("InstallDate: " & mo("InstallDate"))
                InfoBoxmain.Items.Add("LastErrorCode: " & mo("LastErrorCode"))
                InfoBoxmain.Items.Add("Manufacturer: " & mo("Manufacturer"))
                InfoBoxmain.Items.Add("MPU401Address: " & mo("MPU401Address"))
                InfoBoxmain.Items.Add("Name: " & mo("Name"))
                InfoBoxmain.Items.Add("PNPDeviceID: " & mo("PNPDeviceID"))
                ' A null array prints the bare label; otherwise each UInt16 code is written on its
                ' own line, and an empty array writes nothing.
                If mo("PowerManagementCapabilities") Is Nothing Then
                    InfoBoxmain.Items.Add("PowerManagementCapabilities: " & mo("PowerManagementCapabilities"))
                Else
                    Dim arr_PowerManagementCapabilities() As UInt16 = mo("PowerManagementCapabilities")
                    For Each element1 As UInt16 In arr_PowerManagementCapabilities
                        InfoBoxmain.Items.Add("PowerManagementCapabilities: " & element1)
                    Next
                End If
                InfoBoxmain.Items.Add("PowerManagementSupported: " & mo("PowerManagementSupported"))
                ' Read the same way as the other scalars; a missing value leaves only the label.
                InfoBoxmain.Items.Add("ProductName: " & mo("ProductName"))
                InfoBoxmain.Items.Add("Status: " & mo("Status"))
                InfoBoxmain.Items.Add("StatusInfo: " & mo("StatusInfo"))
                InfoBoxmain.Items.Add("SystemCreationClassName: " & mo("SystemCreationClassName"))
                InfoBoxmain.Items.Add("SystemName: " & mo("SystemName"))
            Next mo

        Catch err As ManagementException
            ' Reports failures the same way as the video routine, with this routine's name in the
            ' message and the error icon.
            NotifyMsg("An error occurred while querying for WMI data in " & System.Reflection.MethodBase.GetCurrentMethod().Name & vbCrLf & "Error message: " & err.Message, My.Resources.iconError)
        End Try


    End Sub


End Class
