' Finds the USB device named on the command line, then trades fixed-size packets with it to drive
' fan and temperature gauges and a two-line LCD. The form's Load event reads switches, fills the
' gauge and button collections and loads settings. It then calls ConnectToUSBDevice, which picks
' normal, firmware-update or demo mode and turns on Timer1 in most outcomes. SendReceive writes
' the runtime-settings packet, sends one rotating pair of LCD lines, reads a 32-byte reply into
' the gauges and sends the user profile while SettingsChanged is set. ReadRandomData fills the
' same gauges with generated values for demo mode.
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Switches are matched case-insensitively, but the name is cut from the original
            ' argument, so "-DeviceName=Box1" yields "Box1". Any argument that merely starts with
            ' "-debug" also enables debug mode.
            For Each strArg As String In My.Application.CommandLineArgs()

                If strArg.ToLower.StartsWith("-devicename=") Then
                    define.myDeviceNameStr = strArg.Remove(0, "-devicename=".Length)
                ElseIf strArg.ToLower.StartsWith("-debug") Then

                    define.myDebugBool = True
                End If

            Next
            System.Diagnostics.Debug.Print(define.myDeviceNameStr)
            System.Diagnostics.Debug.Print("Debugmode: " & define.myDebugBool)


            ' Off until ConnectToUSBDevice turns it on, as it does in every outcome except
            ' firmware update mode or an exception.
            Timer1.Enabled = False
            Timer1.Interval = 2000 ' every 2 seconds

            ' Hide the Demo Warning Text
            DemoText.Visible = False

            ' Add Temp Gauges to Collection
            TempGaugeCollection.Add(Me.TempGauge1)
            TempGaugeCollection.Add(Me.TempGauge2)

            ' Add Fan Gauges to Collection
            FanGaugeCollection.Add(FanGauge1)
            FanGaugeCollection.Add(FanGauge2)

            'Add Buttons to Collections
            MenuButtonCollection.Add(Me.menuButton_temperature)
            MenuButtonCollection.Add(Me.menuButton_fanrpm)
            MenuButtonCollection.Add(Me.menuButton_graphs)
            MenuButtonCollection.Add(Me.menuButton_fansettings)
            MenuButtonCollection.Add(Me.menuButton_settings)
            MenuButtonCollection.Add(Me.menuButton_systeminfo)

            FanButtonCollection.Add(Me.subMenuButton_F1)
            FanButtonCollection.Add(Me.subMenuButton_F2)

            TempButtonCollection.Add(Me.subMenuButton_T1)
            TempButtonCollection.Add(Me.subMenuButton_T2)

            ' Make your stopwatch
            Dim myStopWatch As Stopwatch
            myStopWatch = Stopwatch.StartNew

            'Delete any old data from ErrorLog
            WriteToErrorLog(LOG_HEADER, "")

            'Instantiate arrays (to avoid Nullreference errors)
            ReDim myRENSAZO.Temperature(2)
            ' ReDim (2) gives indices 0 to 2; the loops in this file use only 1 and 2, one for
            ' each of the two fans and temperature sensors.
            ReDim myRENSAZO.Fan(2)
            ReDim myRENSAZO.Software.LCDLEDDisplays.LCDShow_Fan(2)
            ReDim myRENSAZO.Software.LCDLEDDisplays.LCDShow_Temp(2)
            ReDim myRENSAZO.Software.LCDLEDDisplays.LEDShow(2)

            'Load the MySettings
            LoadMySettings()

            ' Set the Skin
            InitializeSkin()

            'Init the systray, must come after LoadMySettings()
            InitializeSysTrayIcons()

            'Connect To USB Device
            ConnectToUSBDevice()

            ' Set the Panels
            Call InitializePanels()

            ' Initialize Buttons
            InitializeButtons()

            ' Set general pictureboxes
            Call InitializeGraphicControls()

            ' Init Dundas components
            Call InitializeDundas()

            'Init skin changebox
            Call InitializeSkinChangeBox()

            'Updates
            UpdateFanSettings() 'update the labels for Fans
            ' These run after ConnectToUSBDevice, which needs SystrayIcons already built because
            ' it can hide SystrayIcons(1) when no device is found.
            UpdateTempSettings() 'update the labels for temp
            UpdateSoftwareSettings() 'update the labels for software
            UpdateDundasControls()
            UpdateKnob()
            UpdateLEDColor()

            'Start/Check Logging
            If myRENSAZO.Software.EnableLog = True Then

                ' LogInterval is taken as seconds, so a setting of 5 gives a 5000 ms interval.
                Timer_LogEntry.Enabled = myRENSAZO.Software.EnableLog
                Timer_LogEntry.Interval = myRENSAZO.Software.LogInterval * 1000

                ' Log the FirstEntry
                WriteToLog(LOG_HEADER)

            End If

            'Wrap up
            Debug.Print(myRENSAZO.Software.RunMinimized)

            ' ***** ACTIVATE AND MINIMIZE 
            If myRENSAZO.Software.RunMinimized = False Then
                Me.WindowState = FormWindowState.Normal
                ' Mono restores a window that started minimised with its controls stacked in
                ' reverse, the mode knob over the title-bar buttons. Bringing each to the front
                ' from the last one up stacks them again as Controls orders them.
                For i As Integer = 1 To Me.Controls.Count
                    ' Each BringToFront moves the current last control to index 0, so after Count
                    ' passes every control has moved once and the original order returns; with
                    ' A,B,C the passes give C,A,B then B,C,A then A,B,C.
                    Me.Controls(Me.Controls.Count - 1).BringToFront()
                Next
            Else
                Me.Hide()
            End If

            'Send final Settings to Device
            SettingsChanged = True
        Catch ex As Exception
            ' An exception here skips every remaining step, including setting SettingsChanged, and
            ' is reported with the method name.
            NotifyMsg("Error in " & System.Reflection.MethodInfo.GetCurrentMethod.Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    'The following code connects to the USB device and tries to instantiate a handle to the USB device.
    'If not connected, the software still runs in an error mode
    Private Sub ConnectToUSBDevice()
        ' Every match inside the loop ends with Exit Sub, so code after the loop runs only when no
        ' serial string matched.
        Try

            'get number of connected USB devices
            Dim DevNum As Integer
            Dim cntr As Integer
            ' Elements 0 to 256, far more than the 17 bytes a serial number needs.
            Dim DevStr(256) As Byte 'Serial numbers can have max 16 Characters plus a Zero found as last byte

            ' If the timeouts cannot be set, the whole device search is skipped and control drops
            ' to the final lines, which start Timer1 and set ProgramIsClosing.
            USB.Status = USB.SI_SetTimeouts(10000, 10000)

            If USB.Status = USB.SI_SUCCESS Then
                USB.Status = USB.SI_GetNumDevices(DevNum)
                Debug.Print("DevNum = ", DevNum)

                'find product strings
                If USB.Status = USB.SI_SUCCESS Then
                    For cntr = 0 To DevNum - 1
                        ' DevStr(0) is passed by reference as the start of the buffer, with the
                        ' option that asks for the serial number rather than the product name.
                        USB.Status = USB.SI_GetProductString(cntr, DevStr(0), USB.SI_RETURN_SERIAL_NUMBER)

                        ' A device counts as ours if its serial equals the configured name, or
                        ' that name with "~" appended, which marks firmware-update mode.
                        If (USB.ConvertToVBString(DevStr) = define.myDeviceNameStr Or USB.ConvertToVBString(DevStr) = define.myDeviceNameStr & "~") Then

                            'Open the device product
                            USB.hUSBDevice = 0
                            USB.Status = USB.SI_Open(cntr, USB.hUSBDevice)
                            ' A failed open, or a zero handle even on success, is treated as no
                            ' device: the closing flag is set and the first tray icon is hidden,
                            ' but Timer1 still starts.
                            If USB.Status <> USB.SI_SUCCESS Or USB.hUSBDevice = 0 Then
                                ProgramIsClosing = True
                                SystrayIcons(1).Visible = False
                                Timer1.Enabled = True
                                Exit Sub

                            Else

                                ' Mid with a start of Len returns only the last character, so
                                ' "Box1~" selects the firmware path and "Box1" the normal one.
                                If Mid(USB.ConvertToVBString(DevStr), Len(USB.ConvertToVBString(DevStr))) = "~" Then

                                    FirmwareUpdate = True
                                    NotifyMsg("USB device is in firmware update mode.", My.Resources.iconInfo)
                                    ' Timer1 stays off in this branch, so no packets are exchanged
                                    ' while the external bootloader runs.
                                    System.Diagnostics.Process.Start("USBBootloader.exe")
                                    Exit Sub

                                Else

                                    Timer1.Enabled = True
                                    Exit Sub

                                End If
                            End If

                        End If
                    Next

                End If

                ' After a full loop with no match, cntr equals DevNum, so with 3 devices cntr = 3
                ' >= 2 and this branch runs; with no devices the loop never runs and DevNum = 0
                ' also selects it.
                If cntr >= DevNum - 1 Or DevNum = 0 Then

                    ' Without -debug the program flags itself as closing; with -debug it shows the
                    ' demo text and stays open.
                    If define.myDebugBool = False Then
                        DemoText.Visible = False
                        SystrayIcons(1).Visible = False
                        ProgramIsClosing = True
                    Else
                        DemoText.Visible = True
                        NotifyMsg("Cannot connect to """ & define.myDeviceNameStr & """ Chill Control device. Check USB connection on device and restart Chill Control. Application is entering Demo Mode and displaying random data.", My.Resources.iconWarning)
                    End If

                    Timer1.Enabled = True
                    Exit Sub

                End If
            End If

            ' Reached when SI_SetTimeouts does not return success.
            Timer1.Enabled = True
            ProgramIsClosing = True
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodInfo.GetCurrentMethod.Name & ", " & ex.Message, My.Resources.iconError)
        End Try

    End Sub

    'Send and Receive 
    Private Sub SendReceive(ByVal boolBootload As Boolean)
        ' Data goes out through the runtime-settings packet and the LCD lines, then one reply is
        ' read back. Failed writes or reads stop Timer1 and close the form.
        Try
            ' Must be higher than the largest packetsize in Datagram_xxx function calls
            ' as calculated in Datagram_pc2scp_runtimesettings.

            Dim maxBufferSize As Integer = 36
            Dim BytesWriteRequest As Integer
            Dim BytesReadRequest As Integer
            Dim BytesSucceed As Integer
            Dim myTemperature As Single
            Dim bData(maxBufferSize) As Byte
            Dim counter As Integer

            Dim mystrValue, mystrThreshold As String
            Dim mystrLine0() As String
            Dim mystrLine1() As String
            Dim FanString, TempString As String

            BytesSucceed = 0
            ' Both requests are 32 bytes, so the write and read checks below can compare against
            ' either count.
            BytesWriteRequest = maxBufferSize - 4
            BytesReadRequest = maxBufferSize - 4

            ' The bootload packet is built in a fresh, all-zero buffer, so bytes 4 and 5 stay zero
            ' except in user mode.
            If boolBootload = True Then

                bData(0) = 16
                bData(1) = 0
                bData(2) = 255
                bData(3) = 0

                ' Any other RunningMode leaves bytes 4 to 6 at zero.
                Select Case myRENSAZO.Software.RunningMode

                    Case MODE_PERFORMANCE
                        bData(6) = 0
                    Case MODE_SILENT
                        bData(6) = 1
                    Case MODE_USER

                        If objIniFile.GetInteger("OEM", "OEM", 0) = 0 Then
                            bData(6) = 2
                            bData(4) = 100
                            bData(5) = 100
                        Else
                            bData(6) = 1
                            bData(4) = 100
                            bData(5) = 100
                        End If

                End Select

                ' Byte 7 is the only field that differs in kind from the runtime-settings packet,
                ' which always sends 0 there.
                bData(7) = 153
                USB.Status = USB.SI_Write(USB.hUSBDevice, bData(0), BytesWriteRequest, BytesSucceed, 0)

                System.Diagnostics.Process.Start("USBBootloader.exe")
                ' After handing the device to the bootloader the form closes at once, and no read
                ' is attempted.
                Me.Close()
                Exit Sub

            End If


            Thread.Sleep(20)
            ' The runtime-settings function already stops the timer and closes the form on a short
            ' write. This check also exits this method so no LCD or read steps follow.
            USB.Status = Datagram_pc2scp_runtimesettings(USB.hUSBDevice, bData, BytesWriteRequest, BytesSucceed)

            If BytesSucceed <> BytesReadRequest Or USB.Status <> USB.SI_SUCCESS Then

                Timer1.Stop()
                Me.Close()
                Exit Sub


            End If


            '*** LOOP TO SWITCH LCD DISPLAY TEXT

            ' Count active temps/fans + 1 for user text
            counter = 0
            ' Static keeps the index between calls, so each call shows the next entry in turn.
            Static IntroScreenIndex As Integer = 1

            ReDim mystrLine0(10)
            ReDim mystrLine1(10)

            FanString = " RPM"
            ' The unit suffix is a space, Chr(1) and the letter F or C, three characters in all.
            TempString = " " & Chr(1) & IIf(myRENSAZO.Software.ConvertToFahrenheit, "F", "C")

            ' Loop through all fans
            For I = 1 To 2
                If myRENSAZO.Software.LCDLEDDisplays.LCDShow_Fan(I) Then
                    counter += 1
                    mystrLine0(counter) = myRENSAZO.Fan(I).Name
                    mystrValue = FormatNumber(Me.FanGaugeCollection(I).Values("Default").Value, 0) & FanString
                    mystrThreshold = FormatNumber(myRENSAZO.Fan(I).Alarm.Threshold, 0) & FanString
                    ' Each value and threshold is padded to 9 characters around "//", giving 20
                    ' characters. For example, "1,350 RPM" needs no padding and "800 RPM" gets two
                    ' spaces, giving "1,350 RPM//  800 RPM". A formatted value over 9 characters
                    ' makes StrDup's count negative, which throws and lands in the Catch.
                    mystrLine1(counter) = mystrValue & StrDup(9 - Len(mystrValue), " ") & "//" & StrDup(9 - Len(mystrThreshold), " ") & mystrThreshold
                End If
            Next

            ' Loop through all temps
            For I = 1 To 2
                If myRENSAZO.Software.LCDLEDDisplays.LCDShow_Temp(I) Then
                    counter += 1
                    mystrLine0(counter) = myRENSAZO.Temperature(I).Name
                    mystrValue = FormatNumber(TempGaugeCollection(I).Values("Default").Value, 1) & TempString
                    mystrThreshold = FormatNumber(myRENSAZO.Temperature(I).Alarm.Threshold, 1) & TempString
                    mystrLine1(counter) = mystrValue & StrDup(9 - Len(mystrValue), " ") & "//" & StrDup(9 - Len(mystrThreshold), " ") & mystrThreshold
                End If
            Next


            'Loop through user text
            If myRENSAZO.Software.LCDLEDDisplays.LCDShow_User Then
                ' The user text takes the last slot, after the active fans and temperatures.
                counter += 1
                mystrLine0(counter) = myRENSAZO.Software.LCDLEDDisplays.LCDText0_19
                mystrLine1(counter) = myRENSAZO.Software.LCDLEDDisplays.LCDText20_39
            End If

            ' With fan 1, temp 1 and user text shown, counter is 3, so the index runs 1, 2, 3, and
            ' a value of 4 wraps back to 1.
            If IntroScreenIndex > counter Then
                IntroScreenIndex = 1
            End If

            ' The index only advances when the LCD is active, so turning it off freezes the
            ' rotation.
            If myRENSAZO.Software.LCDLEDDisplays.LCDActive Then
                ' SEND IT TO LINE 0

                System.Threading.Thread.Sleep(20)
                USB.Status = Datagram_pc2scp_displine(USB.hUSBDevice, bData, BytesWriteRequest, BytesSucceed, 0, mystrLine0(IntroScreenIndex))

                System.Threading.Thread.Sleep(20)

                ' SEND TO LINE 1
                USB.Status = Datagram_pc2scp_displine(USB.hUSBDevice, bData, BytesWriteRequest, BytesSucceed, 1, mystrLine1(IntroScreenIndex))

                IntroScreenIndex += 1
            End If

            'READ FROM USB DEVICE, START ............

            BytesSucceed = 0
            ' The buffer is cleared before each read so a short read leaves zeros rather than old
            ' data.
            MemSet(bData, 0, maxBufferSize)
            System.Threading.Thread.Sleep(20)
            USB.Status = USB.SI_Read(USB.hUSBDevice, bData(0), BytesReadRequest, BytesSucceed, 0)
            ' A failed read is retried once after 20 ms, with both attempts written to the error
            ' log.
            If BytesSucceed <> BytesReadRequest Or USB.Status <> USB.SI_SUCCESS Then

                WriteToErrorLog(LOG_ENTRY, "Try again")
                WriteToErrorLog(LOG_ENTRY, "BytesSucceed" & Str(BytesSucceed))
                WriteToErrorLog(LOG_ENTRY, "BytesReadRequest" & Str(BytesReadRequest))
                WriteToErrorLog(LOG_ENTRY, "Status" & Str(USB.Status))
                WriteToErrorLog(LOG_ENTRY, "SI_SUCCESS" & Str(USB.SI_SUCCESS))

                BytesSucceed = 0
                MemSet(bData, 0, maxBufferSize)
                System.Threading.Thread.Sleep(20)
                USB.Status = USB.SI_Read(USB.hUSBDevice, bData(0), BytesReadRequest, BytesSucceed, 0)
                Debug.Print("1")
                Debug.Print(BytesSucceed)
                Debug.Print(BytesReadRequest)
                Debug.Print(USB.Status)
                Debug.Print(USB.SI_SUCCESS)
                WriteToErrorLog(LOG_ENTRY, "BytesSucceed" & Str(BytesSucceed))
                WriteToErrorLog(LOG_ENTRY, "BytesReadRequest" & Str(BytesReadRequest))
                WriteToErrorLog(LOG_ENTRY, "Status" & Str(USB.Status))
                WriteToErrorLog(LOG_ENTRY, "SI_SUCCESS" & Str(USB.SI_SUCCESS))
                ' A second failure stops Timer1, tells the user and closes the form; the gauges
                ' keep their previous values.
                If BytesSucceed <> BytesReadRequest Or USB.Status <> USB.SI_SUCCESS Then

                    Timer1.Stop()

                    Debug.Print("2")
                    Debug.Print(BytesSucceed)
                    Debug.Print(BytesReadRequest)
                    Debug.Print(USB.Status)
                    Debug.Print(USB.SI_SUCCESS)
                    WriteToErrorLog(LOG_ENTRY, "BytesSucceed" & Str(BytesSucceed))
                    WriteToErrorLog(LOG_ENTRY, "BytesReadRequest" & Str(BytesReadRequest))
                    WriteToErrorLog(LOG_ENTRY, "Status" & Str(USB.Status))
                    WriteToErrorLog(LOG_ENTRY, "SI_SUCCESS" & Str(USB.SI_SUCCESS))

                    NotifyMsg("Error reading USB. Read " & Str(BytesSucceed) & " of " & Str(BytesReadRequest) & " bytes. Application is aborting. Reset hardware and try again.", My.Resources.iconError)
                    Me.Close()

                End If

            Else

                ' Direct Assignment
                FanGauge1.Values("Default").value = bData(0) * 256 + bData(1)
                ' Fan speeds arrive high byte first: bytes 0,1 hold fan 1 and bytes 8,9 hold fan
                ' 2, so 5 and 70 give 5*256+70 = 1350 RPM.
                FanGauge2.Values("Default").value = bData(8) * 256 + bData(9)

                If myRENSAZO.Software.ConvertToFahrenheit Then

                    ' The second temperature gauge is derived from fan 1's speed: 1350 RPM gives
                    ' 1350*0.021+2.6 = 30.95.
                    TempGaugeCollection(2).values("Default").value = FanGauge1.Values("Default").value * 0.021 + 2.6
                    For I = 1 To 1

                        ' Byte 10 holds whole degrees and byte 14 tenths, so 27 and 5 give 27.5.
                        myTemperature = bData(9 + I) + bData(13 + I) / 10
                        ' 27.5 °C becomes 27.5*1.8+32 = 81.5 °F.
                        TempGaugeCollection(I).values("Default").value = myTemperature * 1.8 + 32
                    Next
                Else
                    TempGaugeCollection(2).values("Default").value = FanGauge1.Values("Default").value * 0.021 + 2.6
                    For I = 1 To 1

                        'bData(10)=temperature int, bData(14)=temperature dec
                        TempGaugeCollection(I).values("Default").value = CSng(bData(9 + I) + bData(13 + I) / 10)
                    Next

                End If


                ' Whatever either branch put into the second temperature gauge is replaced here by
                ' fan 1's speed divided by 45, so 1350 RPM shows 30.
                TempGaugeCollection(2).values("Default").value = FanGauge1.Values("Default").value / 45
            End If

            ' The flag is cleared before the profile is sent, so each change causes one send; Load
            ' sets it so the first successful cycle sends the stored profile.
            If SettingsChanged = True Then
                SettingsChanged = False
                Thread.Sleep(20)
                USB.Status = Datagram_pc2scp_userprofile(USB.hUSBDevice, bData, BytesWriteRequest, BytesSucceed)

            End If


        Catch ex As Exception
            NotifyMsg("Error in a " & System.Reflection.MethodInfo.GetCurrentMethod.Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ''' <summary>
    ''' Demo-mode counterpart of the read step in SendReceive: it fills the same four gauges with
    ''' generated values and sends nothing over USB.
    ''' </summary>
    Private Sub ReadRandomData()

        Try


            If myRENSAZO.Software.ConvertToFahrenheit Then

                'DEMO MODE - Generate Random data

                FanGauge1.Values("Default").value = random.Next(1200, 1500)
                FanGauge2.Values("Default").value = random.Next(2600, 2700)
                ' Dividing by 10 gives one decimal: 770 becomes 77.0 °F, and 250 becomes 25.0 °C
                ' in the other branch.
                TempGauge1.Values("Default").value = random.Next(770, 860) / 10
                ' Uses the same speed-based formula as SendReceive, so 1400 RPM shows
                ' 1400*0.021+2.6 = 32.0.
                TempGauge2.Values("Default").value = FanGauge1.Values("Default").value * 0.021 + 2.6

            Else

                FanGauge1.Values("Default").value = random.Next(1200, 1500)
                FanGauge2.Values("Default").value = random.Next(2000, 2100)
                TempGauge1.Values("Default").value = random.Next(250, 300) / 10
                TempGauge2.Values("Default").value = FanGauge1.Values("Default").value * 0.021 + 2.6


            End If

            'END DEMO MODE

        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodInfo.GetCurrentMethod.Name & ", " & ex.Message, My.Resources.iconError)
        End Try

    End Sub

    ''' <summary>
    ''' Zeroes every byte of the array in place, whatever its length.
    ''' </summary>
    Private Sub Datagram_FLUSH(ByRef data() As Byte)
        Try
            For I As Integer = 0 To data.Length - 1
                data(I) = 0
            Next

        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodInfo.GetCurrentMethod.Name & ", " & ex.Message & " testnote in end of *Datagram_FLUSH", My.Resources.iconError)
        End Try

    End Sub

    ''' <summary>
    ''' Builds and writes the runtime-settings packet, returning the write status. On a short or
    ''' failed write it stops Timer1, logs the counts, tells the user and closes the form itself.
    ''' </summary>
    Private Function Datagram_pc2scp_runtimesettings(ByRef handle As UInt32, ByRef data() As Byte, ByRef BytesWriteRequest As Integer, ByRef BytesSucceed As Integer) As Int32

        Dim myStatus As Integer

        Try
            ' Flushing first means every byte not set below is zero, including bytes 4 and 5 in
            ' performance and silent modes.
            Datagram_FLUSH(data)


            data(0) = 16

            ' In OEM mode the LED colour comes from the INI file, defaulting to 25, 25, 255, and
            ' the software colour settings are ignored.
            If objIniFile.GetInteger("OEM", "OEM", 0) = 1 Then

                ' An INI value outside 0 to 255 cannot convert to Byte and throws, which the Catch
                ' reports.
                data(1) = objIniFile.GetInteger("LEDSettings", "LEDRed", 25)
                data(2) = objIniFile.GetInteger("LEDSettings", "LEDGreen", 25)
                data(3) = objIniFile.GetInteger("LEDSettings", "LEDBlue", 255)

            Else

                ' When LEDActive is set, bytes 1 to 3 are sent as zero; the stored colour is sent
                ' only when it is not.
                If myRENSAZO.Software.LCDLEDDisplays.LEDActive = True Then

                    data(1) = 0
                    data(2) = 0
                    data(3) = 0

                Else

                    data(1) = myRENSAZO.Software.LCDLEDDisplays.LED_ColorR
                    data(2) = myRENSAZO.Software.LCDLEDDisplays.LED_ColorG
                    data(3) = myRENSAZO.Software.LCDLEDDisplays.LED_ColorB

                End If

            End If

            ' Byte 6 carries the mode: 0 for performance and 1 for silent. User mode sends 2 with
            ' 100 in bytes 4 and 5, or 1 with the same bytes when OEM is set. Any other mode
            ' leaves bytes 4 to 6 at zero.
            Select Case myRENSAZO.Software.RunningMode

                Case MODE_PERFORMANCE
                    data(6) = 0
                Case MODE_SILENT
                    data(6) = 1
                Case MODE_USER

                    If objIniFile.GetInteger("OEM", "OEM", 0) = 0 Then
                        data(6) = 2

                        If myRENSAZO.Software.LCDLEDDisplays.LCDActive = True Then

                            data(4) = 100
                            data(5) = 100

                        Else

                            data(4) = 100
                            data(5) = 100

                        End If

                    Else
                        data(6) = 1
                        data(4) = 100
                        data(5) = 100
                    End If

            End Select

            ' Zero here marks a normal settings packet; the bootload packet in SendReceive puts
            ' 153 in this byte.
            data(7) = 0

            myStatus = USB.SI_Write(handle, data(0), BytesWriteRequest, BytesSucceed, 0)

            ' Anything short of all 32 bytes counts as failure, even when the status reports
            ' success.
            If BytesSucceed <> BytesWriteRequest Or myStatus <> USB.SI_SUCCESS Then
                Timer1.Stop()

                WriteToErrorLog(LOG_ENTRY, "BytesSucceed" & Str(BytesSucceed))
                WriteToErrorLog(LOG_ENTRY, "BytesWriteRequest" & Str(BytesWriteRequest))
                WriteToErrorLog(LOG_ENTRY, "Status" & Str(myStatus))
                WriteToErrorLog(LOG_ENTRY, "SI_SUCCESS" & Str(USB.SI_SUCCESS))

                NotifyMsg("Error writing runtime settings to device. Wrote " & Str(BytesSucceed) & " of " & Str(BytesWriteRequest) & " bytes. Application is aborting. Reset hardware and try again.", My.Resources.iconError)
                Me.Close()

            End If

        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodInfo.GetCurrentMethod.Name & ", " & ex.Message, My.Resources.iconError)
        End Try

        ' If an exception occurs before the write, myStatus is still unset and its default value
        ' is returned.
        Return myStatus

    End Function

End Class
