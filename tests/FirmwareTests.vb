''' <summary>
''' Checks the firmware update path. Choosing set mode on the update screen tells the device to
''' enter its bootloader and launches the bootloader program, and a device already in update mode
''' gets the bootloader at start. BootloaderLine polls the device log until the launched program has
''' written its line.
''' </summary>
Public Class FirmwareTests

    Private Shared Function BootloaderLine(ByVal p As ControlPanel) As Boolean
        ' It polls up to 100 times, 100 ms apart, so it waits about 10 seconds at most.
        For i = 1 To 100
            If p.DeviceLog().Contains("bootloader started") Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    <Fact>
    Public Sub SetModeAsksForTheBootloaderAndStartsIt()
        Using p As New ControlPanel()
            ' The program starts USBBootloader.exe from its own folder.
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "USBBootloader.exe"), Path.Combine(p.Folder, "USBBootloader.exe"))
            p.Start()
            CType(p.Field("itemUpdate"), MenuItem).PerformClick()
            ControlPanel.Click(p.Form.Button_FW_SetMode)
            Assert.StartsWith("runtime red=0 green=255 blue=0 b4=100 b5=100 b6=2 bootloader=yes", p.DeviceLog().First())
            Assert.True(BootloaderLine(p))
            ' Nothing more goes to a device that is now in its bootloader.
            Assert.Equal(2, p.DeviceLog().Length)
            Assert.True(p.Form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub DeviceInUpdateModeStartsTheBootloaderAtOnce()
        ' With this device name, Start alone leads to the bootloader and leaves the poll timer
        ' off.
        Using p As New ControlPanel(device:="ccv_1.0~")
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "USBBootloader.exe"), Path.Combine(p.Folder, "USBBootloader.exe"))
            p.Start()
            Assert.True(BootloaderLine(p))
            Assert.False(p.Form.Timer1.Enabled)
            Assert.Contains("USB device is in firmware update mode.", p.ErrorLog())
        End Using
    End Sub

End Class
