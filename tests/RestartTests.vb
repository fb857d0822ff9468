Imports System.Runtime.Serialization.Formatters.Binary
Imports GalnoRo

''' <summary>
''' Choices that restart the program, tried as a user would: GalnoRo.exe under Mono in a folder of
''' its own, clicked with xdotool where the same control sits on a window in this process.
''' </summary>
Public Class RestartTests

    ''' <summary>Where the middle of each control lies on the main window, once the settings panel shows.</summary>
    Private Shared Function Places(ByVal pick As Func(Of frmMain, Control())) As Point()
        Using p As New ControlPanel()
            p.Start()
            ControlPanel.Click(p.Form.menuButton_settings)
            Return New Control() {p.Form.menuButton_settings}.Concat(pick(p.Form)).Select(
                Function(c) p.Form.PointToClient(c.PointToScreen(New Point(c.Width \ 2, c.Height \ 2)))).ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Starts the program in a new folder, clicks each place in turn, presses keys, and waits for the
    ''' settings it saves as it restarts. Ends every copy of the program left in that folder.
    ''' </summary>
    Private Shared Function SavedOnRestart(ByVal places As Point(), ByVal keys As String) As myRENSAZOSettings
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim program As Process = Nothing
        Try
            Dim window = ControlPanel.Open(folder, program)
            For Each place In places
                ControlPanel.Shell("xdotool", $"mousemove {window.X + place.X} {window.Y + place.Y} click 1")
                Threading.Thread.Sleep(1000)
            Next
            If keys <> "" Then ControlPanel.Shell("xdotool", "key " & keys)
            Assert.True(program.WaitForExit(20000))
            Dim saved = Path.Combine(folder, "settings.rensazo")
            Using file As New FileStream(saved, FileMode.Open)
                Return CType(New BinaryFormatter().Deserialize(file), myRENSAZOSettings)
            End Using
        Finally
            ' The restarted copy works in the same folder.
            Threading.Thread.Sleep(3000)
            For Each running In Process.GetProcesses()
                If ControlPanel.Shell("readlink", "/proc/" & running.Id & "/cwd") = folder Then running.Kill()
            Next
            Directory.Delete(folder, True)
        End Try
    End Function

    <Fact>
    Public Sub ChosenSkinIsKeptAndTheProgramRestarts()
        Dim saved = SavedOnRestart(Places(Function(f) {f.SkinSelectBox}), "Down Return")
        Assert.Equal(SKIN_OCEAN, saved.Software.SelectedSkin)
    End Sub

    <Fact>
    Public Sub FahrenheitConvertsTheStoredTemperaturesAndRestarts()
        Dim saved = SavedOnRestart(Places(Function(f) {f.myCheckBox_Fahrenheit}), "")
        Assert.True(saved.Software.ConvertToFahrenheit)
        Assert.Equal(140, saved.Temperature(1).Alarm.Threshold)
        Assert.Equal(104.0F, saved.Fan(1).Regulation.Setpoint)
    End Sub

End Class
