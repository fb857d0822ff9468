''' <summary>
''' Checks the error log. An alarm writes a tab-separated line holding a time stamp and a message, a
''' new start in the same folder empties the log, and a log that cannot be written still lets the
''' on-screen notification appear.
''' </summary>
Public Class ErrorLogTests

    <Fact>
    Public Sub NotificationsAreLoggedWithDateAndTimeAndTheLogStartsAfresh()
        Dim folder As String
        Using p As New ControlPanel()
            p.Readings(1350, 2000, "70.0")
            p.Start()
            ControlPanel.Click(p.Form.myCheckBox_TempAlarmEnabled)
            p.Tick()
            ' Lines end in CR LF, so splitting on LF leaves the CR on the message field.
            Dim line = p.ErrorLog().Split(CChar(vbLf))(0).Split(CChar(vbTab))
            Assert.Equal("Liquid Temperature has registered upper alarm limit." & vbCr, line(1))
            ' The first field may start with a byte order mark, which is trimmed off before
            ' parsing.
            Assert.True(DateTime.Now - DateTime.Parse(line(0).Trim(ChrW(&HFEFF))) < TimeSpan.FromMinutes(1))
            folder = p.Folder
            p.Keep = True
        End Using
        Using p As New ControlPanel(reuse:=folder)
            p.Start()
            Assert.Equal("", p.ErrorLog())
        End Using
    End Sub

    <Fact>
    Public Sub AnErrorLogThatCannotBeWrittenStillLetsTheNotificationShow()
        Using p As New ControlPanel()
            ' A folder with the log's name means the file cannot be opened for writing.
            Directory.CreateDirectory(Path.Combine(p.Folder, "ErrorLog.log"))
            p.Readings(1350, 2000, "70.0")
            p.Start()
            ControlPanel.Click(p.Form.myCheckBox_TempAlarmEnabled)
            p.Tick()
            Assert.Equal("Liquid Temperature has registered upper alarm limit.", Global.GalnoRo.My.MyProject.Forms.frmNotification.lblNotifyMessage.Text)
        End Using
    End Sub

End Class
