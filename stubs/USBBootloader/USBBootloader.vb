' Stand-in for USBBootloader.exe, the maker's program that flashes the fan controller's firmware.
' It only notes that it was started, appended to the file named by CCV_DEVICE_LOG when set.
Module USBBootloader
    Sub Main()
        Dim path As String = Environment.GetEnvironmentVariable("CCV_DEVICE_LOG")
        If Not String.IsNullOrEmpty(path) Then System.IO.File.AppendAllText(path, "bootloader started" & Environment.NewLine)
    End Sub
End Module
