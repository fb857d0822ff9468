Imports Microsoft.Win32

Public Class SettingsTests

    <Fact>
    Public Sub StatisticsPeriodBoundsMinMaxAndAverage()
        Using p As New ControlPanel()
            p.Readings(1350, 2000, "40.0")
            p.Start()
            ' From the factory's 1 s up to 3 s.
            ControlPanel.Click(p.Form.myNumericUpDown_Statistics)
            ' Each click raises the period by one second.
            ControlPanel.Click(p.Form.myNumericUpDown_Statistics)
            Assert.Equal("3", p.Form.myNumericUpDownTextBox_Statistics.Text)
            p.Tick()
            ' At the second poll the 40.0 reading is 1.5 s old, which is inside the 3 s period, so
            ' it still sets the maximum over the later 30.0.
            Threading.Thread.Sleep(1500)
            p.Readings(1350, 2000, "30.0")
            p.Tick()
            Assert.Equal(40.0, CDbl(p.Form.TempGauge1.NumericIndicators("Max").Value), 3)
        End Using
    End Sub

    <Fact>
    Public Sub RunOnStartupSetsAndClearsTheRunKey()
        ' start.sh makes the per-user Run key that Mono lacks.
        Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run").Close()
        Using p As New ControlPanel()
            p.Start()
            ControlPanel.Click(p.Form.myCheckBox_Startup)
            Using key = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
                ' The Run key value holds the program's own path, so the program starts at logon.
                Assert.Equal(Application.ExecutablePath, key.GetValue("RENSAZO Control Panel"))
            End Using
            ControlPanel.Click(p.Form.myCheckBox_Startup)
            Using key = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
                ' The second click deletes the value instead of leaving it empty, so GetValue
                ' finds nothing.
                Assert.Null(key.GetValue("RENSAZO Control Panel"))
            End Using
            ' Clearing the key also clears the saved setting.
            Assert.False(p.Settings.Software.RunOnStartup)
        End Using
    End Sub

    <Fact>
    Public Sub RunMinimizedIsKeptForTheNextStart()
        Dim folder As String
        Using p As New ControlPanel()
            p.Start()
            ControlPanel.Click(p.Form.myCheckBox_Minimized)
            folder = p.Folder
            p.Keep = True
        End Using
        Using p As New ControlPanel(reuse:=folder)
            p.Start()
            Assert.True(p.Settings.Software.RunMinimized)
            ' The reloaded setting also shows as a tick mark on its check box.
            Assert.Same(p.Form.myGraphics.CheckBox.TickMark, p.Form.myCheckBox_Minimized.Image)
        End Using
    End Sub

End Class
