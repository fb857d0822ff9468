' Applies the shared fan color scheme from myGraphics to the fan-speed gauges on the main form.
' InitializeDundasFan first places two named gauges, then walks every control in PanelFanRPM and
' sets its size, anti-aliasing, colors and indicator texts through late binding. Each control in
' the panel must expose the "Default" circular gauge, pointer and scale, the "RPM" label and the
' numeric indicators "Min", "Max", "Average", "Current" and "Caption". Colors are read when the
' method runs, so a later scheme change reaches the gauges only if the method is called again.
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub InitializeDundasFan()
        ' c is declared As Object, so its members are resolved at run time. A panel control that
        ' lacks any member used below raises an exception, which ends the loop and leaves the
        ' remaining controls unstyled.
        Dim c As Object
        Try
            ' Both gauges share the left edge 235 and are stacked. With the height of 120 set
            ' below, the first spans Top 5 to 125, and the second at 130 leaves a 5-pixel gap.
            FanGauge1.Left = 235
            FanGauge1.Top = 5
            FanGauge2.Left = 235
            FanGauge2.Top = 130
            For Each c In PanelFanRPM.Controls
                With c
                    .AntiAliasing = Dundas.Gauges.WinControl.AntiAliasing.All
                    .TextAntiAliasingQuality = Dundas.Gauges.WinControl.TextAntiAliasingQuality.Normal
                    .width = 225
                    .height = 120
                    ' Color.Empty clears any explicit control background, so the back frame colors
                    ' set next determine the visible fill.
                    .BackColor = Color.Empty
                    .BackFrame.BackColor = myGraphics.ColorScheme.Fan.Container.Background.Color
                    .BackFrame.FrameColor = myGraphics.ColorScheme.Fan.Container.Border.Color
                    .CircularGauges("Default").BackFrame.BackColor = myGraphics.ColorScheme.Fan.Gauge.BackgroundFill.Color
                    .CircularGauges("Default").BackFrame.BackGradientEndColor = myGraphics.ColorScheme.Fan.Gauge.BackgroundEnd.Color
                    .CircularGauges("Default").BackFrame.FrameColor = myGraphics.ColorScheme.Fan.Gauge.BackFrameFill.Color
                    .CircularGauges("Default").BackFrame.FrameGradientEndColor = myGraphics.ColorScheme.Fan.Gauge.BackFrameEnd.Color
                    .CircularGauges("Default").BackFrame.BorderColor = myGraphics.ColorScheme.Fan.Gauge.Border.Color
                    .CircularGauges("Default").Pointers("Default").BorderColor = myGraphics.ColorScheme.Fan.Pointer.Border.Color
                    .CircularGauges("Default").Pointers("Default").FillColor = myGraphics.ColorScheme.Fan.Pointer.PointerFill.Color
                    .CircularGauges("Default").Pointers("Default").FillGradientEndColor = myGraphics.ColorScheme.Fan.Pointer.PointerEnd.Color
                    .CircularGauges("Default").Pointers("Default").CapFillColor = myGraphics.ColorScheme.Fan.Pointer.PointerCapFill.Color
                    .CircularGauges("Default").Pointers("Default").CapFillGradientEndColor = myGraphics.ColorScheme.Fan.Pointer.PointerCapEnd.Color
                    .CircularGauges("Default").Scales("Default").MajorTickMark.BorderColor = myGraphics.ColorScheme.Fan.Scale.MajorTickBorder.Color
                    .CircularGauges("Default").Scales("Default").MajorTickMark.FillColor = myGraphics.ColorScheme.Fan.Scale.MajorTickFill.Color
                    ' Major and minor ticks both get a border width of 0, so their fill colors
                    ' decide how they look.
                    .CircularGauges("Default").Scales("Default").MajorTickMark.BorderWidth = 0
                    .CircularGauges("Default").Scales("Default").MinorTickMark.BorderColor = myGraphics.ColorScheme.Fan.Scale.MinorTickBorder.Color
                    .CircularGauges("Default").Scales("Default").MinorTickMark.FillColor = myGraphics.ColorScheme.Fan.Scale.MinorTickFill.Color
                    .CircularGauges("Default").Scales("Default").MinorTickMark.BorderWidth = 0
                    .CircularGauges("Default").Scales("Default").LabelStyle.TextColor = myGraphics.ColorScheme.Fan.Scale.Label.Color
                    .Labels("RPM").TextColor = myGraphics.ColorScheme.Fan.Label.Text.Color
                    ' The four value indicators share the same dim and digit colors and the same
                    ' off and out-of-range texts. Only the FormatString prefix differs: MIN, MAX,
                    ' AVG, or none for Current.
                    With .numericindicators("Min")
                        .LedDimColor = myGraphics.ColorScheme.Fan.NumericDisplay.TextDimmed.Color
                        .digitcolor = myGraphics.ColorScheme.Fan.NumericDisplay.Text.Color
                        .OffString = "OFF"
                        .OutOfRangeString = "LIMIT"
                        .FormatString = "MIN 0### RPM"
                    End With
                    With .numericindicators("Max")
                        .LedDimColor = myGraphics.ColorScheme.Fan.NumericDisplay.TextDimmed.Color
                        .digitcolor = myGraphics.ColorScheme.Fan.NumericDisplay.Text.Color
                        .OffString = "OFF"
                        .OutOfRangeString = "LIMIT"
                        .FormatString = "MAX 0### RPM"
                    End With
                    With .numericindicators("Average")
                        .LedDimColor = myGraphics.ColorScheme.Fan.NumericDisplay.TextDimmed.Color
                        .digitcolor = myGraphics.ColorScheme.Fan.NumericDisplay.Text.Color
                        .OffString = "OFF"
                        .OutOfRangeString = "LIMIT"
                        .FormatString = "AVG 0### RPM"
                    End With
                    With .numericindicators("Current")
                        .LedDimColor = myGraphics.ColorScheme.Fan.NumericDisplay.TextDimmed.Color
                        .digitcolor = myGraphics.ColorScheme.Fan.NumericDisplay.Text.Color
                        .OffString = "OFF"
                        .OutOfRangeString = "LIMIT"
                        .FormatString = "0### RPM"
                    End With
                    With .numericindicators("Caption")
                        .LedDimColor = myGraphics.ColorScheme.Fan.NumericDisplay.TextDimmed.Color
                        .digitcolor = myGraphics.ColorScheme.Fan.NumericDisplay.Text.Color
                        ' The Caption indicator gets only colors and an off text. "FAN NAME" plus
                        ' the 12 spaces from StrDup gives a 20-character string.
                        .offstring = "FAN NAME" & StrDup(12, " ")
                    End With
                End With
            Next
        Catch ex As Exception
            ' The exception is reported through NotifyMsg with the method name and error icon,
            ' then swallowed. Controls styled before the failure keep their new settings, and the
            ' caller carries on.
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub
End Class
