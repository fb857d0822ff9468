' Stand-in for module USB, the program's wrapper of Silicon Labs' USBXpress driver, and for the
' fan controller on its other end. The attached device is named by CCV_DEVICE (its serial number
' string, unset = none), its readings come from the file named by CCV_DEVICE_READINGS (lines
' fan=RPM, pump=RPM, temp=°C), and each packet written to it goes as one line to CCV_DEVICE_LOG.
' Buffers come in as their first element ByRef; Unsafe.Add reaches the rest.

Namespace Global

    Public Module USB

        Public Const SI_SUCCESS As Integer = &H0
        Public Const SI_INVALID_HANDLE As Integer = &H1
        Public Const SI_DEVICE_NOT_FOUND As Integer = &HFF
        Public Const SI_RETURN_SERIAL_NUMBER As Integer = &H0

        Public Status As Integer
        Public hUSBDevice As UInteger

        ' Handle given out by SI_Open; 0 while nothing is open.
        Private openHandle As UInteger

        Private Function Serial() As String
            Return Environment.GetEnvironmentVariable("CCV_DEVICE")
        End Function

        Public Function SI_SetTimeouts(ByVal readTimeout As Integer, ByVal writeTimeout As Integer) As Integer
            Return SI_SUCCESS
        End Function

        Public Function SI_GetNumDevices(ByRef numDevices As Integer) As Integer
            numDevices = If(String.IsNullOrEmpty(Serial()), 0, 1)
            Return SI_SUCCESS
        End Function

        ' Writes the device's serial number and a terminating 0 into buffer.
        Public Function SI_GetProductString(ByVal deviceNum As Integer, ByRef buffer As Byte, ByVal options As Integer) As Integer
            Dim n As Integer
            SI_GetNumDevices(n)
            If deviceNum < 0 Or deviceNum >= n Then Return SI_DEVICE_NOT_FOUND
            Dim bytes As Byte() = Encoding.ASCII.GetBytes(Serial())
            For i As Integer = 0 To bytes.Length - 1
                Unsafe.Add(buffer, i) = bytes(i)
            Next
            Unsafe.Add(buffer, bytes.Length) = 0
            Return SI_SUCCESS
        End Function

        Public Function SI_Open(ByVal deviceNum As Integer, ByRef handle As UInteger) As Integer
            Dim n As Integer
            SI_GetNumDevices(n)
            If deviceNum < 0 Or deviceNum >= n Then Return SI_DEVICE_NOT_FOUND
            openHandle = CUInt(deviceNum + 1)
            handle = openHandle
            Return SI_SUCCESS
        End Function

        ' Decodes the packet by its command byte and logs it as one line.
        Public Function SI_Write(ByVal handle As UInteger, ByRef buffer As Byte, ByVal bytesToWrite As Integer, ByRef bytesWritten As Integer, ByVal overlapped As Integer) As Integer
            bytesWritten = 0
            If handle = 0 Or handle <> openHandle Then Return SI_INVALID_HANDLE
            Dim line As String
            Select Case buffer
                Case 16
                    line = "runtime red=" & B(buffer, 1) & " green=" & B(buffer, 2) & " blue=" & B(buffer, 3) &
                           " b4=" & B(buffer, 4) & " b5=" & B(buffer, 5) & " b6=" & B(buffer, 6) &
                           " bootloader=" & If(B(buffer, 7) = 153, "yes", "no")
                Case 17
                    Dim chars As String = ""
                    For i As Integer = 2 To 21
                        chars &= ChrW(B(buffer, i))
                    Next
                    line = "displine " & B(buffer, 1) & " """ & chars & """"
                Case 18
                    line = "profile setpoint=" & B(buffer, 1) & " mode=" & B(buffer, 5) & " difference=" & B(buffer, 6)
                Case Else
                    line = "command " & buffer
            End Select
            Log(line)
            bytesWritten = bytesToWrite
            Return SI_SUCCESS
        End Function

        ' Fills the reply with the current readings: fan in bytes 0-1 and pump in 8-9 (high byte
        ' first), temperature whole degrees in byte 10 and tenths in byte 14.
        Public Function SI_Read(ByVal handle As UInteger, ByRef buffer As Byte, ByVal bytesToRead As Integer, ByRef bytesReturned As Integer, ByVal overlapped As Integer) As Integer
            bytesReturned = 0
            If handle = 0 Or handle <> openHandle Then Return SI_INVALID_HANDLE
            Dim reply(bytesToRead - 1) As Byte
            Dim path As String = Environment.GetEnvironmentVariable("CCV_DEVICE_READINGS")
            If Not String.IsNullOrEmpty(path) AndAlso File.Exists(path) Then
                For Each entry As String In File.ReadAllLines(path)
                    Dim parts As String() = entry.Split("="c)
                    If parts.Length <> 2 Then Continue For
                    Dim value As Double = Double.Parse(parts(1).Trim(), CultureInfo.InvariantCulture)
                    Select Case parts(0).Trim()
                        Case "fan"
                            reply(0) = CInt(value) \ 256
                            reply(1) = CInt(value) Mod 256
                        Case "pump"
                            reply(8) = CInt(value) \ 256
                            reply(9) = CInt(value) Mod 256
                        Case "temp"
                            Dim tenths As Integer = CInt(Math.Round(value * 10))
                            reply(10) = tenths \ 10
                            reply(14) = tenths Mod 10
                    End Select
                Next
            End If
            For i As Integer = 0 To bytesToRead - 1
                Unsafe.Add(buffer, i) = reply(i)
            Next
            bytesReturned = bytesToRead
            Return SI_SUCCESS
        End Function

        ' The string up to the first 0 byte.
        Public Function ConvertToVBString(ByVal bytes As Byte()) As String
            Dim n As Integer = Array.IndexOf(bytes, CByte(0))
            If n < 0 Then n = bytes.Length
            Return Encoding.ASCII.GetString(bytes, 0, n)
        End Function

        Private Function B(ByRef buffer As Byte, ByVal i As Integer) As Byte
            Return Unsafe.Add(buffer, i)
        End Function

        Private Sub Log(ByVal line As String)
            Dim path As String = Environment.GetEnvironmentVariable("CCV_DEVICE_LOG")
            If Not String.IsNullOrEmpty(path) Then File.AppendAllText(path, line & Environment.NewLine)
        End Sub

    End Module

End Namespace
