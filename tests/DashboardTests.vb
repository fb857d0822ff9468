''' <summary>
''' Checks that two polls of the device reach the dashboard gauges. The temperature gauge keeps the
''' current, minimum, maximum and average readings, the second temperature gauge is derived from fan
''' 1, and the fan gauges show the latest speeds.
''' </summary>
Public Class DashboardTests

    <Fact>
    Public Sub ReadingsFromTheDeviceShowWithMinMaxAndAverage()
        Using p As New ControlPanel()
            p.Readings(1350, 2000, "27.4")
            p.Start()
            p.Tick()
            p.Readings(1450, 2000, "29.0")
            p.Tick()
            With p.Form.TempGauge1
                Assert.Equal(29.0, CDbl(.NumericIndicators("Current").Value), 3)
                Assert.Equal(27.4, CDbl(.NumericIndicators("Min").Value), 3)
                Assert.Equal(29.0, CDbl(.NumericIndicators("Max").Value), 3)
                ' The average of the two polled temperatures is (27.4 + 29.0) / 2 = 28.2.
                Assert.Equal(28.2, CDbl(.NumericIndicators("Average").Value), 3)
            End With
            ' The noise gauge follows fan 1: 1450 RPM / 45.
            Assert.Equal(1450 / 45, CDbl(p.Form.TempGauge2.NumericIndicators("Current").Value), 3)
            Assert.Equal(1450.0, CDbl(p.Form.FanGauge1.NumericIndicators("Current").Value))
            Assert.Equal(2000.0, CDbl(p.Form.FanGauge2.NumericIndicators("Current").Value))
            Assert.Equal("", p.ErrorLog())
        End Using
    End Sub

End Class
