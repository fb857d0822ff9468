''' <summary>
''' Checks the system information panel on Linux. Each button fills the list box with a block headed
''' by its class name, the processor name must match /proc/cpuinfo, and the screen button leaves no
''' waiting line behind.
''' </summary>
Public Class SysInfoTests

    <Fact>
    Public Sub CpuButtonListsThisMachinesProcessor()
        Using p As New ControlPanel()
            p.Start()
            ControlPanel.Click(p.Form.menuButton_systeminfo)
            Assert.True(p.Form.PanelSystemInfo.Visible)
            ControlPanel.Click(p.Form.SysInfoButton_CPU)
            ' The model is the text after the colon on the first "model name" line.
            Dim model = File.ReadAllLines("/proc/cpuinfo").First(Function(l) l.StartsWith("model name")).Split(":"c)(1).Trim()
            Assert.Contains(" Win32 Processor Information... ", p.Form.InfoBoxmain.Items.Cast(Of String)())
            Assert.Contains("Name: " & model, p.Form.InfoBoxmain.Items.Cast(Of String)())
            ' The poll timer is still running after the lookup.
            Assert.True(p.Form.Timer1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub EachButtonFillsTheBoxWithItsBlock()
        Using p As New ControlPanel()
            p.Start()
            ' A machine without DMI tables or a DRM card still has a board, a BIOS and the screen's adapter.
            For Each block In {Tuple.Create(p.Form.SysInfoButton_OS, "Operating System", "BootDevice: "), Tuple.Create(p.Form.SysInfoButton_MB, "Motherboard", "Caption: Base Board"),
                               Tuple.Create(p.Form.SysInfoButton_BIOS, "BIOS", "BIOSVersion: "), Tuple.Create(p.Form.SysInfoButton_VGA, "Video Controller", "AcceleratorCapabilities: ")}
                ControlPanel.Click(block.Item1)
                Dim lines = p.Form.InfoBoxmain.Items.Cast(Of String)().ToList()
                ' The header is the second item and the field being checked is the fifth.
                Assert.Equal(" Win32 " & block.Item2 & " Information... ", lines(1))
                Assert.StartsWith(block.Item3, lines(4))
            Next
            ControlPanel.Click(p.Form.SysInfoButton_SC)
            ' By the time the click returns, the screen block has replaced the "Please wait..."
            ' item.
            Assert.DoesNotContain("Please wait...", p.Form.InfoBoxmain.Items.Cast(Of String)())
            Assert.Equal("", p.ErrorLog())
        End Using
    End Sub

End Class
