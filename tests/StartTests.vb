''' <summary>
''' Checks start-up against a device. A named device is connected and polled, debug without a device
''' runs demo mode, and no device at all brings a message box and then the end of the program.
''' RunUntil runs the real program in its own temporary folder and polls a condition on that
''' folder's files, and Has reads those files without failing while they are missing.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' Runs GalnoRo.exe under Mono, as start.sh does, in a folder of its own until done holds or 20 s
    ''' pass, then ends it. Returns whether done held.
    ''' </summary>
    Private Shared Function RunUntil(ByVal device As String, ByVal args As String, ByVal done As Func(Of String, Boolean)) As Boolean
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim held = False
        Using program = Process.Start(ControlPanel.Program(folder, device, args))
            ' 200 checks 100 ms apart give the 20 s limit, and the loop also stops once the
            ' program exits.
            For i = 1 To 200
                held = done(folder)
                If held Or program.HasExited Then Exit For
                Threading.Thread.Sleep(100)
            Next
            If Not program.HasExited Then program.Kill()
        End Using
        Directory.Delete(folder, True)
        Return held
    End Function

    ''' <summary>
    ''' Returns False instead of throwing when the file is missing or held open, so that polling can
    ''' go on.
    ''' </summary>
    Private Shared Function Has(ByVal folder As String, ByVal file As String, ByVal text As String) As Boolean
        Try
            Return IO.File.ReadAllText(Path.Combine(folder, file)).Contains(text)
        Catch ex As IOException
            Return False
        End Try
    End Function

    <Fact>
    Public Sub DeviceNamedOnTheCommandLineIsConnectedAndPolled()
        Assert.True(RunUntil("fan_2", "-devicename=fan_2", Function(f) Has(f, "device.log", "runtime red=25")))
    End Sub

    <Fact>
    Public Sub DebugWithoutADeviceEntersDemoMode()
        Assert.True(RunUntil(Nothing, "-debug", Function(f) Has(f, "ErrorLog.log", "Application is entering Demo Mode")))
    End Sub

    <Fact>
    Public Sub WithoutADeviceTheProgramSaysSoAndEnds()
        Using p As New ControlPanel(device:=Nothing)
            p.Start()
            ' A zero handle shows that no device was opened.
            Assert.Equal(0UI, USB.hUSBDevice)
            Dim said As String = Nothing
            ' The message box is modal; this timer answers it from within its loop.
            Dim answer As New Timer With {.Interval = 300}
            AddHandler answer.Tick, Sub()
                                        ' The box is found as an open form that bears the main
                                        ' window's title but is not the main window itself.
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot p.Form AndAlso f.Text = p.Form.Text).ToArray()
                                            ' The text is read by reflection from a private field
                                            ' of the message box form.
                                            said = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                            ' Setting DialogResult closes the modal box, which
                                            ' lets Tick return.
                                            box.DialogResult = DialogResult.OK
                                        Next
                                    End Sub
            answer.Start()
            p.Tick()
            answer.Stop()
            Assert.Contains("Check USB connection on device", said)
            Assert.True(p.Form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub DemoModeShowsRandomReadings()
        Using p As New ControlPanel(device:=Nothing)
            define.myDebugBool = True
            p.Start()
            Assert.True(p.Form.DemoText.Visible)
            p.Tick()
            Dim fan = CDbl(p.Form.FanGauge1.NumericIndicators("Current").Value)
            ' The demo fan reading falls between 1200 and 1499 and the temperature between 25.0
            ' and 29.9. The second gauge is 0.021 × fan + 2.6, so 1300 RPM gives 29.9.
            Assert.InRange(fan, 1200, 1499)
            Assert.InRange(CDbl(p.Form.TempGauge1.NumericIndicators("Current").Value), 25.0, 29.9)
            Assert.Equal(fan * 0.021 + 2.6, CDbl(p.Form.TempGauge2.NumericIndicators("Current").Value), 3)
        End Using
    End Sub

End Class
