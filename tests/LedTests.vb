''' <summary>
''' Checks the LED colour controls. The red spinner changes both the preview strip and the colour
''' sent in the next runtime command, and clicking the enable LED box greys the preview and sends
''' zero for every channel.
''' </summary>
Public Class LedTests

    <Fact>
    Public Sub ColourSpinnersPreviewAndSendTheColour()
        Using p As New ControlPanel()
            p.Start()
            ' One click with 15 lowers the value, so the factory red of 25 becomes 20.
            ControlPanel.Click(p.Form.myNumericUpDown_ColorR, 15)
            Assert.Equal("20", p.Form.myNumericUpDownTextBox_ColorR.Text)
            Dim strip = CType(p.Form.PictureBox_LEDColor.BackgroundImage, Bitmap)
            Assert.Equal(Color.FromArgb(20, 25, 255).ToArgb(), strip.GetPixel(100, 10).ToArgb())
            p.Tick()
            Assert.StartsWith("runtime red=20 green=25 blue=255", p.DeviceLog().First())
        End Using
    End Sub

    <Fact>
    Public Sub CustomLedSwitchSendsNoColourAndGreysThePreview()
        Using p As New ControlPanel()
            p.Start()
            ControlPanel.Click(p.Form.myCheckBox_EnableLED)
            Dim strip = CType(p.Form.PictureBox_LEDColor.BackgroundImage, Bitmap)
            Assert.Equal(Color.FromArgb(128, 128, 128).ToArgb(), strip.GetPixel(100, 10).ToArgb())
            p.Tick()
            Assert.StartsWith("runtime red=0 green=0 blue=0", p.DeviceLog().First())
        End Using
    End Sub

End Class
