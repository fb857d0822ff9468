''' <summary>
''' Checks that the graphs panel plots temperature and fan speed: after higher readings, the first
''' series on each chart is drawn nearer the top. LineHeight finds the series by its exact colour in
''' a screenshot of the chart.
''' </summary>
Public Class GraphsTests

    ''' <summary>Mean height, in pixels from the top, of the chart's first series as drawn.</summary>
    Private Shared Function LineHeight(ByVal chart As Control, ByVal colour As Color) As Double
        Using shot As New Bitmap(chart.Width, chart.Height)
            chart.DrawToBitmap(shot, New Rectangle(0, 0, chart.Width, chart.Height))
            Dim ys As New List(Of Integer)
            ' Scans every pixel and records the row of each one that matches the series colour
            ' exactly, so blended edge pixels are left out.
            For x = 0 To shot.Width - 1
                For y = 0 To shot.Height - 1
                    If shot.GetPixel(x, y).ToArgb() = colour.ToArgb() Then ys.Add(y)
                Next
            Next
            ' An empty list means nothing was drawn in that colour, so the test fails here instead
            ' of averaging nothing.
            Assert.NotEmpty(ys)
            Return ys.Average()
        End Using
    End Function

    <Fact>
    Public Sub ChartsDrawTheLastMinuteAndFollowTheReadings()
        Using p As New ControlPanel()
            p.Readings(1000, 2000, "30.0")
            p.Start()
            ControlPanel.Click(p.Form.menuButton_graphs)
            Assert.True(p.Form.PanelGraphs.Visible)
            Dim colour = p.Form.myGraphics.ColorScheme.Chart.ChartSeries1Color.Color
            ' Two polls a second apart draw a short level line.
            p.Tick()
            Threading.Thread.Sleep(1000)
            p.Tick()
            Dim temperature = LineHeight(p.Form.TempChart, colour)
            Dim fan = LineHeight(p.Form.FanChart, colour)
            p.Readings(2000, 2000, "60.0")
            Threading.Thread.Sleep(1000)
            p.Tick()
            Threading.Thread.Sleep(1000)
            p.Tick()
            ' Rows count down from the top, so a smaller mean row means the line rose from 30.0 to
            ' 60.0.
            Assert.True(LineHeight(p.Form.TempChart, colour) < temperature)
            Assert.True(LineHeight(p.Form.FanChart, colour) < fan)
        End Using
    End Sub

End Class
