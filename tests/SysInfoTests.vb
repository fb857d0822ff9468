Public Class SysInfoTests

    <Fact>
    Public Sub CpuButtonListsThisMachinesProcessor()
        Using p As New ControlPanel()
            p.Start()
            ControlPanel.Click(p.Form.menuButton_temperaturesettings)
            Assert.True(p.Form.PanelTemperatureSettings.Visible)
            ControlPanel.Click(p.Form.SysInfoButton_CPU)
            Dim model = File.ReadAllLines("/proc/cpuinfo").First(Function(l) l.StartsWith("model name")).Split(":"c)(1).Trim()
            Assert.Contains(" Win32 Processor Information... ", p.Form.InfoBoxmain.Items.Cast(Of String)())
            Assert.Contains("Name: " & model, p.Form.InfoBoxmain.Items.Cast(Of String)())
            Assert.True(p.Form.Timer1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub EachButtonFillsTheBoxWithoutAnError()
        Using p As New ControlPanel()
            p.Start()
            For Each button In {p.Form.SysInfoButton_OS, p.Form.SysInfoButton_MB, p.Form.SysInfoButton_BIOS, p.Form.SysInfoButton_VGA, p.Form.SysInfoButton_SC}
                ControlPanel.Click(button)
                Assert.DoesNotContain("Please wait...", p.Form.InfoBoxmain.Items.Cast(Of String)())
            Next
            ControlPanel.Click(p.Form.SysInfoButton_OS)
            Assert.Contains(" Win32 Operating System Information... ", p.Form.InfoBoxmain.Items.Cast(Of String)())
            Assert.Equal("", p.ErrorLog())
        End Using
    End Sub

End Class
