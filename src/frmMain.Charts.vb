' Styles the form's Dundas charts and sets up the temperature and fan-speed charts, all in one
' method. Shared styling runs first, over every control in PanelGraphs: size, anti-aliasing,
' colours from myGraphics.ColorScheme, plot position, axes, scrollbar, legend and series. After
' that, the settings for TempChart and FanChart replace parts of the shared setup, such as the
' fixed Y ranges that override the automatic range. The order matters, because moving the shared
' loop last would reset both charts to automatic Y ranges. Any exception stops the rest of the
' setup and is reported through NotifyMsg.
Imports System.Xml.Serialization
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assumes every chart has a title at index 0, a chart area and legend named "Default", and a
    ''' series named "Series1"; the shared loop reads all of these by name or index.
    ''' </summary>
    Private Sub InitializeDundasChart()
        Try
            'Temp Chart
            ' Set unique legend texts for each series
            For i As Integer = 1 To 1
                ' The loop runs once. The myRENSAZO collections are indexed from 1 and chart series
                ' from 0, so only the first series of each chart gets a legend text.
                TempChart.Series(i - 1).LegendText = myRENSAZO.Temperature(i).Name
                'Fan Speed
                FanChart.Series(i - 1).LegendText = myRENSAZO.Fan(i).Name
            Next

            ' Rotate Y axis labels
            TempChart.ChartAreas("Default").AxisY.LabelStyle.FontAngle = 45
            ' Change legend font
            TempChart.Legends("Default").Font = New Font("Arial", 6, FontStyle.Regular)
            ' chartControl is declared without a type, so its members are resolved at run time on
            ' each control in PanelGraphs; a control that lacks any of them raises an exception,
            ' which skips all remaining setup, including the settings for TempChart and FanChart.
            For Each chartControl In PanelGraphs.Controls
                chartControl.AntiAliasing = Dundas.Charting.WinControl.AntiAliasing.All
                chartControl.TextAntiAliasingQuality = Dundas.Charting.WinControl.TextAntiAliasingQuality.High
                chartControl.Height = 240
                chartControl.Width = 230
                chartControl.BorderWidth = 0
                chartControl.Titles(0).Font = New Font("Arial", 8, FontStyle.Bold)
                chartControl.Titles(0).Color = myGraphics.ColorScheme.General.Text.Color

                ' Remove the border skin
                chartControl.BorderSkin.SkinStyle = Dundas.Charting.WinControl.BorderSkinStyle.None

                ' Set the position of the chart area
                chartControl.BackColor = Color.Transparent
                chartControl.BorderColor = Color.White
                chartControl.BorderStyle = Dundas.Charting.WinControl.ChartDashStyle.Solid
                ' Turning off automatic placement lets the values below fix the plot inside its
                ' area: X runs from 12 to 92 (12 + 80) and Y from 0 to 90, which leaves room for Y
                ' labels on the left and the X scrollbar below.
                chartControl.ChartAreas("Default").InnerPlotPosition.Auto = False
                chartControl.ChartAreas("Default").InnerPlotPosition.X = 12
                chartControl.ChartAreas("Default").InnerPlotPosition.Y = 0
                chartControl.ChartAreas("Default").InnerPlotPosition.Height = 90
                chartControl.ChartAreas("Default").InnerPlotPosition.Width = 80

                ' Set the background color of the chart area
                chartControl.ChartAreas("Default").BackColor = myGraphics.ColorScheme.Chart.Background.Color

                ' Set the X axis line and tick mark color
                chartControl.ChartAreas("Default").AxisX.LineColor = myGraphics.ColorScheme.Chart.Axis.Color
                chartControl.ChartAreas("Default").AxisX.MajorTickMark.LineColor = myGraphics.ColorScheme.Chart.Axis.Color
                chartControl.ChartAreas("Default").AxisX.LabelStyle.FontColor = myGraphics.ColorScheme.Chart.AxisText.Color
                chartControl.ChartAreas("Default").AxisX.LineWidth = 1
                chartControl.ChartAreas("Default").AxisX.MajorGrid.Enabled = False
                ' X labels and tick marks are hidden here, so the Minutes interval set in the axis
                ' block below shapes only the grid and zoom steps, not visible label text.
                chartControl.ChartAreas("Default").AxisX.LabelStyle.Enabled = False
                chartControl.ChartAreas("Default").AxisX.MajorTickMark.Enabled = False

                ' Set the Y axis line and tick mark color
                chartControl.ChartAreas("Default").AxisY.LineColor = myGraphics.ColorScheme.Chart.Axis.Color
                chartControl.ChartAreas("Default").AxisY.MajorTickMark.LineColor = myGraphics.ColorScheme.Chart.Axis.Color
                chartControl.ChartAreas("Default").AxisY.LabelStyle.FontColor = myGraphics.ColorScheme.Chart.AxisText.Color
                chartControl.ChartAreas("Default").AxisY.LineWidth = 1
                chartControl.ChartAreas("Default").BorderStyle = Dundas.Charting.WinControl.ChartDashStyle.Solid
                chartControl.ChartAreas("Default").BorderWidth = 0
                chartControl.ChartAreas("Default").BorderColor = Color.White

                ' Set the legend colors and font
                chartControl.Legends("Default").BackColor = myGraphics.ColorScheme.Chart.LegendBackground.Color
                chartControl.Legends("Default").FontColor = myGraphics.ColorScheme.Chart.LegendText.Color
                chartControl.Legends("Default").LegendStyle = Dundas.Charting.WinControl.LegendStyle.Column
                chartControl.Legends("Default").Font = New Font("Arial", 6, FontStyle.Regular)

                ' Set the chart series color
                chartControl.Series("Series1").Color = myGraphics.ColorScheme.Chart.ChartSeries1Color.Color
                chartControl.Series("Series1").ShadowColor = myGraphics.ColorScheme.Chart.ChartSeriesShadow.Color
                chartControl.Series("Series1").ShadowOffset = 1

                With chartControl.ChartAreas("Default")
                    With .AxisX
                        .LabelStyle.Font = New Font("Arial", 8, FontStyle.Regular)
                        .labelstyle.fontangle = 0
                        ' Places the X grid one minute apart, so zooming and scrolling work on a
                        ' time axis.
                        .IntervalAutoMode = Dundas.Charting.WinControl.IntervalAutoMode.FixedCount
                        .IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Minutes
                        .interval = 1
                        .View.Zoomable = True
                        .ScrollBar.Enabled = True
                        .ScrollBar.PositionInside = False
                        .MajorGrid.Interval = 1
                        .MajorGrid.LineColor = Color.DarkGray
                        .MajorGrid.LineStyle = Dundas.Charting.WinControl.ChartDashStyle.Dash
                        .MajorGrid.LineWidth = 1
                        ' Places the Y axis at the X value 0 rather than at the left edge.
                        .Crossing = 0
                        .View.Zoomable = True
                        .ScrollBar.Enabled = True
                        .ScrollBar.PositionInside = False
                        .ScrollBar.Size = 10
                        .ScrollBar.Buttons = Dundas.Charting.WinControl.ScrollBarButtonStyle.SmallScroll
                        .ScrollBar.BackColor = Color.LightGray
                        .ScrollBar.ButtonColor = Color.Gray
                        .ScrollBar.LineColor = Color.Black
                    End With

                    With .AxisY
                        .LabelStyle.Font = New Font("Arial", 8, FontStyle.Regular)
                        .labelstyle.fontangle = 0
                        ' NaN leaves the Y range automatic for every chart; TempChart and FanChart
                        ' replace it with fixed limits further down.
                        .Maximum = Double.NaN
                        .Minimum = Double.NaN
                        .View.Zoomable = False
                        .ScrollBar.Enabled = False
                        .ScrollBar.PositionInside = False
                        .MajorGrid.LineColor = Color.DarkGray
                        .MajorGrid.LineStyle = Dundas.Charting.WinControl.ChartDashStyle.Dash
                        .MajorGrid.LineWidth = 1
                    End With

                    With .CursorX
                        .AutoScroll = False
                    End With

                    ' Only the Y cursor scrolls the view automatically, because the X axis already
                    ' has its own scrollbar and zoom.
                    With .CursorY
                        .AutoScroll = True
                    End With
                End With
            Next

            With TempChart
                .Left = 5
                .Top = 10
                'Set the title
                .Titles(0).Text = "Liquid Temperature"
                ' The fixed range follows the unit setting. In Fahrenheit the axis spans 60 to 160
                ' in steps of 10, which gives 11 labels with a grid line every 20. In Celsius it
                ' spans 20 to 70 in steps of 5, again 11 labels, with a grid line every 10. The
                ' two ranges roughly match, since 20 °C is 68 °F and 70 °C is 158 °F. This setting
                ' is read only here, so changing it later leaves the axis as it is until this
                ' method runs again.
                With .ChartAreas("Default").AxisY
                    If myRENSAZO.Software.ConvertToFahrenheit Then
                        .Interval = 10
                        .Maximum = 160
                        .Minimum = 60
                        .MajorGrid.Interval = 20
                    Else
                        .Interval = 5
                        .Maximum = 70
                        .Minimum = 20
                        .MajorGrid.Interval = 10
                    End If
                End With
            End With

            With FanChart
                .Left = 220
                .Top = 10
                .Titles(0).Text = "Fan Speed"
                ' The fan axis is fixed at 500 to 2500 with labels and grid lines every 500, which
                ' gives five labels; values outside that range fall off the plot.
                With .ChartAreas("Default").AxisY
                    .Interval = 500
                    .Maximum = 2500
                    .Minimum = 500
                    .MajorGrid.Interval = 500
                End With
            End With

        Catch ex As Exception
            ' The current method's name is looked up by reflection, so the message names this
            ' routine without a hard-coded string.
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name _
                  & ", " & ex.Message, My.Resources.iconError)

        End Try
    End Sub

End Class
