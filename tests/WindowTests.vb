''' <summary>
''' Checks the main window's own controls: dragging it by its body, the minimise and close buttons,
''' and the fading notification popup. Most tests run in process through ControlPanel and raise
''' protected handlers by name. One starts the program as a separate process beside a real tray and
''' clicks its close button with xdotool, so it needs a display with those tools.
''' </summary>
Public Class WindowTests

    ''' <summary>Presses at (10, 10) on the form, moves the cursor to (300, 200) and lets go.</summary>
    Friend Shared Sub Drag(ByVal form As Form)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0)
        ControlPanel.Raise(form, "OnMouseDown", e)
        Cursor.Position = New Point(300, 200)
        ControlPanel.Raise(form, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 10, 10, 0))
        ControlPanel.Raise(form, "OnMouseUp", e)
        ' The window follows the cursor, not the event coordinates: cursor (300, 200) minus the
        ' press offset (10, 10) gives (290, 190).
        Assert.Equal(New Point(290, 190), form.Location)
        Cursor.Position = New Point(400, 300)
        ' After the release, a move with no button held, even to (400, 300), must leave the window
        ' where it was.
        ControlPanel.Raise(form, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 10, 10, 0))
        Assert.Equal(New Point(290, 190), form.Location)
    End Sub

    <Fact>
    Public Sub MainWindowCanBeDragged()
        Using p As New ControlPanel()
            p.Start()
            Drag(p.Form)
        End Using
    End Sub

    <Fact>
    Public Sub MinimiseHidesAndCloseEndsTheWindow()
        Using p As New ControlPanel()
            p.Start()
            ControlPanel.Click(p.Form.minimizeButton)
            Assert.False(p.Form.Visible)
            p.Form.Show()
            ControlPanel.Click(p.Form.closeButton)
            ' Closing disposes the form and writes settings.rensazo into the panel's folder.
            Assert.True(p.Form.IsDisposed)
            Assert.True(File.Exists(Path.Combine(p.Folder, "settings.rensazo")))
        End Using
    End Sub

    <Fact>
    Public Sub CloseEndsTheProgramWhileATrayShowsItsIcon()
        Dim close As Point
        Using p As New ControlPanel()
            p.Start()
            ' Measures a point 10 by 8 inside the close button in form client coordinates, on an
            ' in-process window, before the real program starts.
            close = p.Form.PointToClient(p.Form.closeButton.PointToScreen(New Point(10, 8)))
        End Using
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim program As Process = Nothing
        ' A system tray on the display, as a desktop has one; the program's icon docks in it.
        Using tray = Process.Start(New ProcessStartInfo("trayer") With {.UseShellExecute = False})
            Try
                ' Gives the tray a second to appear before the program docks its icon in it.
                Threading.Thread.Sleep(1000)
                Dim window = ControlPanel.Open(folder, program)
                ' Adds that offset to the program window's position to click the close button on
                ' screen.
                ControlPanel.Shell("xdotool", $"mousemove {window.X + close.X} {window.Y + close.Y} click 1")
                Assert.True(program.WaitForExit(5000))
                Assert.Equal(0, program.ExitCode)
            Finally
                tray.Kill()
                If Not program.HasExited Then program.Kill()
                Directory.Delete(folder, True)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub NotificationFadesInAndOutAndCloses()
        Using p As New ControlPanel()
            p.Start()
            Dim note = Global.GalnoRo.My.MyProject.Forms.frmNotification
            p.Form.NotifyMsg("Test message", Global.GalnoRo.My.Resources.Resources.iconInfo)
            Assert.Equal("Test message", note.lblNotifyMessage.Text)
            Dim timer = note.myTimer
            Dim opacity = note.Opacity
            ControlPanel.Raise(timer, "OnTick", EventArgs.Empty)
            Assert.True(note.Opacity > opacity)
            ' Ticks until the popup closes, capped at 100 so that a popup that never closes fails
            ' the next assert instead of hanging.
            For i = 1 To 100
                If note.IsDisposed Then Exit For
                ControlPanel.Raise(timer, "OnTick", EventArgs.Empty)
            Next
            Assert.True(note.IsDisposed)
            p.Form.NotifyMsg("Second", Global.GalnoRo.My.Resources.Resources.iconInfo)
            ' The faded popup was disposed, so the default instance is read again for the second
            ' message.
            note = Global.GalnoRo.My.MyProject.Forms.frmNotification
            ControlPanel.Click(note.closeNotifyButton)
            Assert.True(note.IsDisposed)
        End Using
    End Sub

End Class
