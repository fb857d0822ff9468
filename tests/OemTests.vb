''' <summary>
''' Checks the OEM ini. With OEM set, its values replace the factory settings for fan name, alarm
''' thresholds, LED colour, skin, start mode and which main buttons show, and the shown buttons
''' close up into one row. The second test reads an ini file directly through IniFile to show how
''' keys, sections, quoting and missing entries are handled.
''' </summary>
Public Class OemTests

    Private Const Ini As String = "[OEM]" & vbLf & "OEM=1" & vbLf &
        "[Layout]" & vbLf & "LayoutSkin=2" & vbLf & "StartUpState=2" & vbLf &
        "[FanSettings]" & vbLf & "FanName1=BLOWER" & vbLf & "FanAlarmOnThreshold1=300" & vbLf &
        "[SensorSettings]" & vbLf & "SensorAlarmOnThreshold1 = 50" & vbLf &
        "[LEDSettings]" & vbLf & "LEDRed=10" & vbLf & "LEDGreen=20" & vbLf & "LEDBlue=30" & vbLf &
        "[MainButtons]" & vbLf & "FanRPMButton=1" & vbLf & "SettingsButton=1" & vbLf

    <Fact>
    Public Sub OemIniGivesFactoryValuesLedColourAndButtonRow()
        Using p As New ControlPanel(ini:=Ini)
            p.Start()
            Assert.Equal("BLOWER", p.Form.TextBox_FanName.Text)
            Assert.Equal("300", p.Form.myNumericUpDownTextBox_FanAlarmThreshold.Text)
            ' The ini puts spaces round this key's equals sign, and 50 still comes through.
            Assert.Equal(50, p.Settings.Temperature(1).Alarm.Threshold)
            Assert.Equal(MODE_PERFORMANCE, p.Settings.Software.RunningMode)
            Assert.True(CType(p.Field("itemOcean"), MenuItem).Checked)
            p.Tick()
            Assert.StartsWith("runtime red=10 green=20 blue=30", p.DeviceLog().First())
            ' Temperature, fan RPM, graphs, settings and system info, in that order, with no fan setup.
            Dim row = {p.Form.menuButton_temperature, p.Form.menuButton_fanrpm, p.Form.menuButton_graphs, p.Form.menuButton_settings, p.Form.menuButton_systeminfo}
            For i = 1 To row.Length - 1
                ' Each button starts on the last pixel column of the one before it, since Right is
                ' Left plus Width.
                Assert.Equal(row(i - 1).Right - 1, row(i).Left)
                Assert.Equal(row(0).Top, row(i).Top)
            Next
            Assert.Same(p.Form.myGraphics.MenuButtons.FanRPM, p.Form.menuButton_fanrpm.BackgroundImage)
            ' The fan setup button is left out of the ini, so it sits off the row.
            Assert.NotEqual(row(0).Top, p.Form.menuButton_fansettings.Top)
        End Using
    End Sub

    <Fact>
    Public Sub IniKeysAreTrimmedAndCaseBlindWithDefaultsForWhatIsMissing()
        Dim file = Path.GetTempFileName()
        IO.File.WriteAllText(file, "[RuntimeSettings]" & vbLf & "enablelog=1" & vbLf & " LogFrequency = 7 " & vbLf & "StartUpMinimized=True" & vbLf & "[DisplaySettings]" & vbLf & "CustomTextLine1=""  OEM  """ & vbLf)
        Dim ini As New IniFile(file)
        Assert.True(ini.GetBoolean("RuntimeSettings", "EnableLog ", False))
        Assert.True(ini.GetBoolean("runtimesettings", "StartUpMinimized ", False))
        ' Both key and value are trimmed, so " LogFrequency = 7 " reads as 7.
        Assert.Equal(7, ini.GetInteger("RuntimeSettings", "LogFrequency ", 10))
        ' A missing key gives its default, which is passed here as the string "10".
        Assert.Equal(10, ini.GetInteger("RuntimeSettings", "StatisticalCalculationTime ", "10"))
        ' The surrounding double quotes are removed, but the spaces inside them are kept.
        Assert.Equal("  OEM  ", ini.GetString("DisplaySettings", "CustomTextLine1 ", ""))
        Assert.Equal("x", ini.GetString("Missing", "CustomTextLine1", "x"))
        Assert.Equal(3, New IniFile(file & ".none").GetInteger("OEM", "OEM", 3))
        IO.File.Delete(file)
    End Sub

End Class
