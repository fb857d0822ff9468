''' <summary>
''' Checks data logging. Enabling it starts a timer whose interval comes from the log interval box
''' in seconds, and each tick appends a time-stamped line under a header.
''' </summary>
Public Class LoggingTests

    <Fact>
    Public Sub EnabledLogGetsAHeaderAndATimestampedLineEachInterval()
        Using p As New ControlPanel()
            p.Readings(1350, 2000, "27.4")
            p.Start()
            p.Tick()
            p.Form.myNumericUpDownTextBox_LogInterval.Text = "5"
            ControlPanel.Click(p.Form.myCheckBox_EnableLog)
            Assert.True(p.Form.Timer_LogEntry.Enabled)
            ControlPanel.Raise(p.Form.Timer_LogEntry, "OnTick", EventArgs.Empty)
            Assert.Equal(5000, p.Form.Timer_LogEntry.Interval)
            Dim lines = File.ReadAllLines(Directory.GetFiles(p.Folder, "*.log").Single(Function(f) Not f.EndsWith("ErrorLog.log") And Not f.EndsWith("device.log")))
            Assert.StartsWith("Date", lines(0))
            ' These are the fields after the date, with blanks dropped; 30.0 equals 1350 / 45, the
            ' value the noise gauge takes from fan 1.
            Assert.Equal({"27.4", "30.0", "1,350", "2,000"}, lines(1).Split(CChar(vbTab)).Skip(1).Where(Function(s) s <> "").ToArray())
        End Using
    End Sub

End Class
