Imports System.Reflection

Public Class AboutTests

    <Fact>
    Public Sub AboutBoxNamesTheProductAndCanBeDraggedAndClosed()
        Using p As New ControlPanel()
            p.Start()
            Dim about = Global.GalnoRo.My.MyProject.Forms.frmAbout
            about.Show()
            ' Pumps the message queue so the newly shown About box handles its pending messages
            ' before its text is read.
            Application.DoEvents()
            Dim program = GetType(frmAbout).Assembly
            ' The expected texts are read from the program assembly's own attributes, so only the
            ' version string is fixed here.
            Assert.Equal("About " & program.GetCustomAttribute(Of AssemblyTitleAttribute)().Title, about.Text)
            Assert.Equal(program.GetCustomAttribute(Of AssemblyProductAttribute)().Product, about.LabelProductName.Text)
            Assert.Equal("Version 1.0.0.0", about.LabelVersion.Text)
            Assert.Equal(program.GetCustomAttribute(Of AssemblyCompanyAttribute)().Company, about.LabelCompanyName.Text)
            WindowTests.Drag(about)
            ' Click raises mouse down, mouse up, click and mouse click through reflection, so the
            ' button's handlers run without real input.
            ControlPanel.Click(about.CloseButton)
            Assert.False(about.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub WindowsOpenInTheOceanSkinWithAllTheirImages()
        Using p As New ControlPanel(ini:="[OEM]" & vbLf & "OEM=1" & vbLf & "[Layout]" & vbLf & "LayoutSkin=2" & vbLf)
            p.Start()
            Assert.Equal("Ocean", p.Form.SkinSelectBox.Text)
            ' Assert.Same requires the very Image instance held by myGraphics, not an equal copy.
            Assert.Same(p.Form.myGraphics.Frame, p.Form.BackgroundImage)
            Dim about = Global.GalnoRo.My.MyProject.Forms.frmAbout
            about.Show()
            Assert.Same(p.Form.myGraphics.FrameAbout, about.BackgroundImage)
            p.Form.NotifyMsg("Ocean", Global.GalnoRo.My.Resources.Resources.iconInfo)
            Assert.Same(p.Form.myGraphics.FrameNotify, Global.GalnoRo.My.MyProject.Forms.frmNotification.BackgroundImage)
            Assert.Equal(p.Form.myGraphics.Frame.Size, New Size(480, 380))
            ' ErrorLog reads ErrorLog.log in the test folder, so any error logged while the skin
            ' was drawn fails the test here.
            Assert.DoesNotContain("Error", p.ErrorLog())
        End Using
    End Sub

End Class
