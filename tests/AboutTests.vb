Public Class AboutTests

    <Fact>
    Public Sub AboutBoxNamesTheProductAndCanBeDraggedAndClosed()
        Using p As New Panel()
            p.Start()
            Dim about = Global.GalnoRo.My.MyProject.Forms.frmAbout
            about.Show()
            Application.DoEvents()
            Assert.Equal("About RENSAZO Control Panel", about.Text)
            Assert.Equal("ChillControl V", about.LabelProductName.Text)
            Assert.Equal("Version 1.0.0.0", about.LabelVersion.Text)
            Assert.Equal("Copyright © Calvelin Inc.", about.LabelCopyright.Text)
            Assert.Equal("Calvelin Inc.", about.LabelCompanyName.Text)
            WindowTests.Drag(about)
            Panel.Click(about.CloseButton)
            Assert.False(about.Visible)
        End Using
    End Sub

End Class
