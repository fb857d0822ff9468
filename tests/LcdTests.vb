Public Class LcdTests

    <Fact>
    Public Sub DisplayRotatesThroughTheChosenScreens()
        ' The OEM ini turns the display and fan 1 on, and gives the user text's second line.
        Using p As New ControlPanel(ini:=String.Join(vbLf, "[OEM]", "OEM=1", "[DisplaySettings]", "ShowFan2=0", "ShowTemp1=0", "ShowCustomName=0", "CustomTextLine2=WORLD"))
            p.Readings(1350, 2000, "27.4")
            p.Start()
            ' The display shows the reading of the previous poll, none at the first.
            p.Tick()
            ControlPanel.Click(p.Form.myCheckBox_LCDUser)
            p.Form.myTextBox_LCDUser.Text = "HELLO"
            For i = 1 To 2
                p.Tick()
            Next
            Dim shown = p.DeviceLog().Where(Function(l) l.StartsWith("displine")).ToArray()
            Assert.Equal({"displine 0 ""FAN SPEED           """, "displine 1 ""0 RPM    //  200 RPM""",
                          "displine 0 ""HELLO               """, "displine 1 ""WORLD               """,
                          "displine 0 ""FAN SPEED           """, "displine 1 ""1,350 RPM//  200 RPM"""}, shown)
        End Using
    End Sub

    <Fact>
    Public Sub DisplayIsQuietWhileDisabled()
        Using p As New ControlPanel()
            p.Start()
            ControlPanel.Click(p.Form.myCheckBox_LCDF1)
            p.Tick()
            Assert.DoesNotContain(p.DeviceLog(), Function(l) l.StartsWith("displine"))
        End Using
    End Sub

End Class
