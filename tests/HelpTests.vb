''' <summary>
''' Checks that the help button and the tray help item each pass the same help address to the
''' browser, which is caught here by a shell script named in BROWSER.
''' </summary>
Public Class HelpTests

    <Fact>
    Public Sub HelpButtonAndTrayItemHandTheAddressToTheBrowser()
        Using p As New ControlPanel()
            ' With no desktop running, xdg-open gives the address to the program named in BROWSER.
            Dim browser = Path.Combine(p.Folder, "browser.sh")
            Dim given = Path.Combine(p.Folder, "given.txt")
            ' The script appends each address it receives to the given file as one line.
            File.WriteAllText(browser, "#!/bin/sh" & vbLf & "echo ""$1"" >> '" & given & "'" & vbLf)
            Process.Start(New ProcessStartInfo("chmod", "+x " & browser) With {.UseShellExecute = False}).WaitForExit()
            Environment.SetEnvironmentVariable("BROWSER", browser)
            Try
                p.Start()
                ControlPanel.Click(p.Form.helpButton)
                CType(p.Field("itemHelp"), MenuItem).PerformClick()
                ' Waits up to 50 × 100 ms for both clicks to have reached the script.
                For i = 1 To 50
                    If File.Exists(given) AndAlso File.ReadAllLines(given).Length = 2 Then Exit For
                    Threading.Thread.Sleep(100)
                Next
                Assert.Equal({"http://www.help.example/ccvhelp", "http://www.help.example/ccvhelp"}, File.ReadAllLines(given))
                Assert.Equal("", p.ErrorLog())
            Finally
                ' BROWSER is cleared so that later tests do not inherit the script.
                Environment.SetEnvironmentVariable("BROWSER", Nothing)
            End Try
        End Using
    End Sub

End Class
