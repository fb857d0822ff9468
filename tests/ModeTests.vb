''' <summary>
''' Checks that choosing a running mode by the knob, the mode labels or the tray menu sets the saved
''' mode everywhere. It ticks the matching tray item, whitens the matching label and turns the knob,
''' and the next poll sends that mode's profile to the device.
''' </summary>
Public Class ModeTests

    <Fact>
    Public Sub KnobClickSetsTheModeEverywhere()
        Using p As New ControlPanel()
            p.Readings(1350, 2000, "30.0")
            p.Start()
            p.Tick()
            Dim knob = p.Form.ModeKnob
            ' Left of the knob's pivot (at 85 %, 50 % of the dial) is Silent.
            Dim e As New MouseEventArgs(MouseButtons.Left, 1, CInt(knob.Width * 0.77), CInt(knob.Height * 0.5), 0)
            ' A press and a release are both raised at the same point, as a real click would give.
            ControlPanel.Raise(knob, "OnMouseDown", e)
            ControlPanel.Raise(knob, "OnMouseUp", e)
            Assert.Equal(MODE_SILENT, p.Settings.Software.RunningMode)
            Assert.True(CType(p.Field("itemSilent"), MenuItem).Checked)
            Assert.False(CType(p.Field("itemUser"), MenuItem).Checked)
            Assert.Equal(Color.White, p.Form.LabelSilent.ForeColor)
            p.Tick()
            ' Silent sends setpoint 40 with mode 1, and setpoint plus difference is 50, the same
            ' sum as 41 and 9 in SetupTests.
            Assert.Contains("profile setpoint=40 mode=1 difference=10", p.DeviceLog())
        End Using
    End Sub

    <Fact>
    Public Sub ModeLabelsAndTrayMenuSetTheMode()
        Using p As New ControlPanel()
            p.Start()
            ControlPanel.Click(p.Form.LabelExtreme)
            Assert.Equal(MODE_PERFORMANCE, p.Settings.Software.RunningMode)
            Assert.Equal(2.0, CDbl(p.Form.ModeKnob.CircularGauges("Default").Knobs("Default").Value))
            CType(p.Field("itemUser"), MenuItem).PerformClick()
            Assert.Equal(MODE_USER, p.Settings.Software.RunningMode)
            Assert.True(CType(p.Field("itemUser"), MenuItem).Checked)
            Assert.False(CType(p.Field("itemPerformance"), MenuItem).Checked)
            Assert.Equal(Color.White, p.Form.LabelUser.ForeColor)
        End Using
    End Sub

End Class
