''' <summary>
''' Checks the fan setup page. The fan buttons choose which fan's name and regulation the page
''' edits, and the spinners keep setpoint, sensor input and alarm delay inside limits that depend on
''' each other. A changed setpoint reaches the device at the next poll, and reset restores the
''' factory values of the fan and sensor.
''' </summary>
Public Class SetupTests

    <Fact>
    Public Sub FanButtonsChooseTheFanThatIsNamed()
        Using p As New ControlPanel()
            p.Start()
            ControlPanel.Click(p.Form.subMenuButton_F2)
            Assert.Equal("PUMP SPEED", p.Form.TextBox_FanName.Text)
            p.Form.TextBox_FanName.Text = "RADIATOR"
            Assert.Equal("RADIATOR", p.Settings.Fan(2).Name)
            Assert.Equal("FAN SPEED", p.Settings.Fan(1).Name)
            Assert.StartsWith("RADIATOR", CStr(p.Form.FanGauge2.NumericIndicators("Caption").OffString))
            ' Only the chosen fan's button carries the click image.
            Assert.Same(p.Form.myGraphics.Buttons.Click, p.Form.subMenuButton_F2.Image)
            Assert.Null(p.Form.subMenuButton_F1.Image)
        End Using
    End Sub

    <Fact>
    Public Sub SetpointSpinnerSendsTheNewSetpointToTheDevice()
        Using p As New ControlPanel()
            p.Readings(1350, 2000, "30.0")
            p.Start()
            p.Tick()
            ControlPanel.Click(p.Form.myNumericUpDown_Setpoint)
            ' A click without an offset raises the setpoint from the factory 40 to 41.
            Assert.Equal("41", p.Form.myNumericUpDownTextBox_Setpoint.Text)
            p.Tick()
            ' The difference drops to 9 as the setpoint rises to 41, which keeps their sum at 50.
            Assert.Equal("profile setpoint=41 mode=2 difference=9", p.DeviceLog().Last())
        End Using
    End Sub

    <Fact>
    Public Sub SpinnersKeepWithinTheirLimits()
        Using p As New ControlPanel()
            p.Start()
            p.Form.myNumericUpDownTextBox_Setpoint.Text = "60"
            p.Form.myNumericUpDownTextBox_SensorInput.Text = "85"
            ControlPanel.Click(p.Form.myNumericUpDown_Setpoint)
            ' The upward click does not move the setpoint past the 60 that was typed.
            Assert.Equal(60.0F, p.Settings.Fan(1).Regulation.Setpoint)
            ' A lower setpoint drags the sensor input's upper limit (setpoint + 25) down with it.
            ControlPanel.Click(p.Form.myNumericUpDown_Setpoint, 15)
            Assert.Equal(59.0F, p.Settings.Fan(1).Regulation.Setpoint)
            ' With the setpoint at 59, the sensor input's limit is 59 + 25 = 84, so the 85 typed
            ' earlier falls to 84.
            Assert.Equal(84, p.Settings.Fan(1).Regulation.SensorInput)
            ' The second fan's sensor input follows its own setpoint.
            ControlPanel.Click(p.Form.subMenuButton_F2)
            p.Form.myNumericUpDownTextBox_Setpoint.Text = "30"
            p.Form.myNumericUpDownTextBox_SensorInput.Text = "40"
            ControlPanel.Click(p.Form.myNumericUpDown_SensorInput)
            ' Fan 2's setpoint is 30, so its limit is 55 and an upward click moves 40 to 41.
            Assert.Equal(41, p.Settings.Fan(2).Regulation.SensorInput)
            ControlPanel.Click(p.Form.subMenuButton_F1)
            ControlPanel.Click(p.Form.myNumericUpDown_SensorInput)
            ' Fan 1 is already at its limit of 84, so the click leaves it there.
            Assert.Equal(84, p.Settings.Fan(1).Regulation.SensorInput)
            ' The alarm delay may not exceed the threshold less 20.
            p.Form.myNumericUpDownTextBox_TempAlarmThreshold.Text = "25"
            p.Form.myNumericUpDownTextBox_TempDelay.Text = "5"
            ControlPanel.Click(p.Form.myNumericUpDown_TempDelay)
            ' A threshold of 25 less 20 allows a delay of 5 at most, so the upward click leaves
            ' the delay at 5.
            Assert.Equal(5, p.Settings.Temperature(1).Alarm.Delay)
        End Using
    End Sub

    <Fact>
    Public Sub ResetRestoresTheDefaultsOfFanAndSensor()
        Using p As New ControlPanel()
            p.Start()
            p.Form.myNumericUpDownTextBox_FanAlarmThreshold.Text = "900"
            p.Form.myNumericUpDownTextBox_TempAlarmThreshold.Text = "35"
            p.Form.myNumericUpDownTextBox_Setpoint.Text = "30"
            ' Nothing on the page covers the button.
            Dim reset = p.Form.subMenuButton_Reset
            Assert.Same(reset, p.Form.PanelFanSettings.GetChildAtPoint(New Point(reset.Left + reset.Width \ 2, reset.Top + reset.Height \ 2)))
            ControlPanel.Click(reset)
            ' Reset brings back 200, 60 and 40, and it refreshes the shown box as well.
            Assert.Equal(200, p.Settings.Fan(1).Alarm.Threshold)
            Assert.Equal(60, p.Settings.Temperature(1).Alarm.Threshold)
            Assert.Equal(40.0F, p.Settings.Fan(1).Regulation.Setpoint)
            Assert.Equal("200", p.Form.myNumericUpDownTextBox_FanAlarmThreshold.Text)
        End Using
    End Sub

End Class
