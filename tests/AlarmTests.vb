Public Class AlarmTests

    <Fact>
    Public Sub HotLiquidRaisesANotificationAboveThresholdAndDelay()
        Using p As New ControlPanel()
            p.Readings(1350, 2000, "65.0")
            p.Start()
            ControlPanel.Click(p.Form.myCheckBox_TempAlarmEnabled)
            p.Tick()
            ' 65 is not above 60 + 5.
            Assert.DoesNotContain("upper alarm limit", p.ErrorLog())
            p.Readings(1350, 2000, "65.1")
            p.Tick()
            Assert.Contains("Liquid Temperature has registered upper alarm limit.", p.ErrorLog())
            Assert.True(Global.GalnoRo.My.MyProject.Forms.frmNotification.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub SlowFanRaisesANotification()
        Using p As New ControlPanel()
            p.Readings(149, 2000, "30.0")
            p.Start()
            ControlPanel.Click(p.Form.myCheckBox_FanAlarmEnabled)
            p.Tick()
            Assert.Contains("Fan Speed has gone below alarm limit.", p.ErrorLog())
        End Using
    End Sub

    <Fact>
    Public Sub AlarmRepeatsEveryFifthTickWhileItLasts()
        Using p As New ControlPanel()
            p.Readings(1350, 2000, "70.0")
            p.Start()
            ControlPanel.Click(p.Form.myCheckBox_TempAlarmEnabled)
            For i = 1 To 6
                p.Tick()
            Next
            ' Counts the matching log lines over six ticks; two lines fit alarms raised on the
            ' first and the sixth tick.
            Assert.Equal(2, p.ErrorLog().Split(CChar(vbLf)).Count(Function(l) l.Contains("upper alarm limit")))
        End Using
    End Sub

End Class
