''' <summary>
''' Drives the tray icon of the main window through the private SystrayIcons array, always taking
''' the element at index 1. One test feeds two readings and checks that the icon keeps its caption
''' and visibility while its picture changes. Another hides the window with the minimise button and
''' brings it back by double-clicking the icon. A third checks the order of the context menu items
''' and what the About and updates items open.
''' </summary>
Public Class TrayTests

    Private Shared Function Icon(ByVal p As ControlPanel) As NotifyIcon
        ' Reads the private field by name, so renaming that array or moving the icon to another
        ' index breaks every test here.
        Return CType(p.Field("SystrayIcons"), NotifyIcon())(1)
    End Function

    <Fact>
    Public Sub IconShowsTheTemperatureAndItsName()
        Using p As New ControlPanel()
            p.Readings(1350, 2000, "27.4")
            p.Start()
            p.Tick()
            Dim first = Icon(p).Icon.ToBitmap()
            p.Readings(1350, 2000, "61.0")
            p.Tick()
            Dim second = Icon(p).Icon.ToBitmap()
            Assert.Equal("LIQUID TEMPERATURE", Icon(p).Text)
            Assert.True(Icon(p).Visible)
            Dim differ = False
            ' Compares the top-left 16 by 16 pixels, and one differing pixel is enough, so the
            ' second temperature only has to change the drawing somewhere.
            For x = 0 To 15
                For y = 0 To 15
                    If first.GetPixel(x, y) <> second.GetPixel(x, y) Then differ = True
                Next
            Next
            Assert.True(differ)
            Assert.Equal("", p.ErrorLog())
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickRestoresTheWindow()
        Using p As New ControlPanel()
            p.Start()
            ControlPanel.Click(p.Form.minimizeButton)
            Assert.False(p.Form.Visible)
            ControlPanel.Raise(Icon(p), "OnDoubleClick", EventArgs.Empty)
            Assert.True(p.Form.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub MenuOpensAboutAndTheUpdatesPanel()
        Using p As New ControlPanel()
            p.Start()
            Dim menu = Icon(p).ContextMenu
            Assert.Equal({"Mode selection...", "Skin selection...", "-", "About...", "Help...", "-", "Open Control Panel", "Restore factory default", "Updates SW/FW...", "-", "Exit"},
                         menu.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Text).ToArray())
            CType(p.Field("itemUpdate"), MenuItem).PerformClick()
            Assert.True(p.Form.PanelFWUpdate.Visible)
            Assert.False(p.Form.PanelTemperature.Visible)
            CType(p.Field("itemAbout"), MenuItem).PerformClick()
            Assert.True(Global.GalnoRo.My.MyProject.Forms.frmAbout.Visible)
        End Using
    End Sub

End Class
