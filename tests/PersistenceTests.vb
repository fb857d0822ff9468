''' <summary>
''' Checks that settings survive a restart. Changes made before the close button is clicked are read
''' back by a second panel working in the same folder, while a fresh folder gives the factory
''' values.
''' </summary>
Public Class PersistenceTests

    <Fact>
    Public Sub SettingsChangedBeforeClosingAreThereAtTheNextStart()
        Dim folder As String
        Using p As New ControlPanel()
            p.Start()
            ControlPanel.Click(p.Form.LabelSilent)
            ControlPanel.Click(p.Form.subMenuButton_F2)
            p.Form.TextBox_FanName.Text = "RADIATOR"
            ControlPanel.Click(p.Form.closeButton)
            folder = p.Folder
            ' Keep holds on to the folder so that the second panel can start from what the first
            ' one saved.
            p.Keep = True
        End Using
        Using p As New ControlPanel(reuse:=folder)
            p.Start()
            Assert.Equal(MODE_SILENT, p.Settings.Software.RunningMode)
            Assert.Equal("RADIATOR", p.Settings.Fan(2).Name)
            Assert.StartsWith("RADIATOR", CStr(p.Form.FanGauge2.NumericIndicators("Caption").OffString))
            Assert.True(CType(p.Field("itemSilent"), MenuItem).Checked)
        End Using
    End Sub

    <Fact>
    Public Sub FreshStartTakesTheFactoryValues()
        Using p As New ControlPanel()
            p.Start()
            Assert.Equal("FAN SPEED", p.Form.TextBox_FanName.Text)
            Assert.Equal("LIQUID TEMPERATURE", p.Form.TextBox_TempName.Text)
            Assert.Equal(MODE_USER, p.Settings.Software.RunningMode)
            ' The factory skin ticks the night item in the tray menu.
            Assert.True(CType(p.Field("itemNight"), MenuItem).Checked)
            Assert.Equal("25", p.Form.myNumericUpDownTextBox_ColorR.Text)
        End Using
    End Sub

End Class
