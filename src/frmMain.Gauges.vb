' Sets up the form's temperature, decibel and fan gauges at run time. It places the four gauge
' controls in a two-by-two grid and colours them from the shared myGraphics.ColorScheme. It sets
' the display strings of each named numeric indicator and builds bar graphs of state indicators on
' the two left-column gauges. The Fahrenheit/Celsius choice in
' myRENSAZO.Software.ConvertToFahrenheit is read only while the method runs, so TempGauge1's unit
' letters, bar count and bar thresholds stay as they were built until it runs again. The code
' expects the controls to already hold the indicators, gauges, pointers, scales and labels it
' looks up by name, such as "Average", "Caption", "Default" and "RPM".
Imports Dundas.Gauges.WinControl

Partial Public Class frmMain
  Inherits System.Windows.Forms.Form

#Region " - Dundas Temperature Gauge"

  ''' <summary>
  ''' All steps run in order inside one Try block, so an exception part way keeps the settings
  ''' already applied and skips every later one.
  ''' </summary>
  Private Sub InitializeDundasTemperature()
    Try
      ' Grid layout: each gauge is 225 by 120, so the left column spans x 5 to 230 and the fan
      ' column at x 235 sits 5 pixels to its right. The first row ends at y 125, leaving 5 pixels
      ' above the second row at y 130.
      TempGauge1.Left = 5
      TempGauge1.Top = 5

      TempGauge2.Left = 5
      TempGauge2.Top = 130

      ' Called before the With blocks below, which read ConvertToFahrenheit to choose unit
      ' suffixes and the bar layout.
      InitializeTemperatureUnit()

      With Me.TempGauge1
        .AntiAliasing = Dundas.Gauges.WinControl.AntiAliasing.All
        .TextAntiAliasingQuality = Dundas.Gauges.WinControl.TextAntiAliasingQuality.High
        .Width = 225
        .Height = 120

        ' Frame colours come from the Temperature section of the scheme; the fan gauges further
        ' down use the Fan section instead.
        .BackFrame.BackColor = myGraphics.ColorScheme.Temperature.Container.Background.Color
        .BackFrame.BorderColor = myGraphics.ColorScheme.Temperature.Container.Border.Color

        ' Each named indicator block sets the same font and colours and differs only in
        ' OutOfRangeString and FormatString. The names must match indicators already present in
        ' TempGauge1.NumericIndicators.
        With .NumericIndicators("Average")
          .Font = New System.Drawing.Font("Agency FB", 8.26)
          .LedDimColor = myGraphics.ColorScheme.Temperature.NumericDisplay.TextDimmed.Color
          .DigitColor = myGraphics.ColorScheme.Temperature.NumericDisplay.Text.Color
          ' DecimalColor copies whatever DigitColor holds on the With target, so this line must
          ' stay after the DigitColor assignment or it copies the old colour.
          .DecimalColor = .DigitColor
          .SeparatorColor = Color.Transparent
          .OffString = "OFF"
          .OutOfRangeString = "N/A"
          ' IIf picks the unit letter once, here. For example, with ConvertToFahrenheit True the
          ' format becomes "AVG ###.0F", with one digit after the decimal point.
          .FormatString = "AVG ###.0" & IIf(myRENSAZO.Software.ConvertToFahrenheit, "F", "C")
        End With

        With .NumericIndicators("Min")
          .Font = New System.Drawing.Font("Agency FB", 8.26)
          .LedDimColor = myGraphics.ColorScheme.Temperature.NumericDisplay.TextDimmed.Color
          .DigitColor = myGraphics.ColorScheme.Temperature.NumericDisplay.Text.Color
          .DecimalColor = .DigitColor
          .SeparatorColor = Color.Transparent
          .OffString = "OFF"
          .OutOfRangeString = "TOO LOW"
          .FormatString = "MIN ###.0" & IIf(myRENSAZO.Software.ConvertToFahrenheit, "F", "C")
        End With

        With .NumericIndicators("Max")
          .Font = New System.Drawing.Font("Agency FB", 8.26)
          .LedDimColor = myGraphics.ColorScheme.Temperature.NumericDisplay.TextDimmed.Color
          .DigitColor = myGraphics.ColorScheme.Temperature.NumericDisplay.Text.Color
          .DecimalColor = .DigitColor
          .SeparatorColor = Color.Transparent
          .OffString = "OFF"
          .OutOfRangeString = "TOO HIGH"
          .FormatString = "MAX ###.0" & IIf(myRENSAZO.Software.ConvertToFahrenheit, "F", "C")
        End With

        With .NumericIndicators("Current")
          .Font = New System.Drawing.Font("Agency FB", 8.26)
          .LedDimColor = myGraphics.ColorScheme.Temperature.NumericDisplay.TextDimmed.Color
          .DigitColor = myGraphics.ColorScheme.Temperature.NumericDisplay.Text.Color
          .DecimalColor = .DigitColor
          .SeparatorColor = Color.Transparent
          .OffString = "OFF"
          .OutOfRangeString = "RANGE"
          .FormatString = "###.0" & IIf(myRENSAZO.Software.ConvertToFahrenheit, "F", "C")
        End With

        With .NumericIndicators("Caption")
          .Font = New System.Drawing.Font("Agency FB", 8.26)
          .LedDimColor = myGraphics.ColorScheme.Temperature.NumericDisplay.TextDimmed.Color
          .DigitColor = myGraphics.ColorScheme.Temperature.NumericDisplay.Text.Color
          .DecimalColor = .DigitColor
          .SeparatorColor = Color.Transparent
          ' "SENSOR NAME" plus 9 spaces is 20 characters, the same length as the fan captions
          ' built from "FAN NAME" plus 12 spaces.
          .OffString = "SENSOR NAME" & StrDup(9, " ")
        End With

        ' State Indicators
        If myRENSAZO.Software.ConvertToFahrenheit Then
          For I As Integer = 0 To 131 Step 3
            Dim barHeight As Single = CSng(Math.Exp(I / 1.6 / 30 - (13 / 4)) * 65) + 5
            Dim NodeSM As New StateIndicator

            Me.TempGauge1.StateIndicators.Add(NodeSM)

            NodeSM.IndicatorStyle = StateIndicatorStyle.Rectangle
            NodeSM.FillGradientType = GradientType.None
            NodeSM.FillColor = Me.myGraphics.ColorScheme.Temperature.NumericDisplay.TextDimmed.Color
            NodeSM.ShadowOffset = 0
            NodeSM.Parent = ""
            ' Dividing by 1.65 squeezes the 44 bars into about the same width as the Celsius row.
            ' The last bar, I = 129, lands at (154.8+2)/1.65 ≈ 95.0, against 95.6 for the last
            ' Celsius bar at I = 78.
            NodeSM.Location.X = ((I * 1.2F) + 2) / 1.65
            ' Y is 95 minus the rounded height, so every bar's bottom edge sits at 95 and bars
            ' grow upward. Size.Height uses the same rounded value so the top and the height
            ' agree.
            NodeSM.Location.Y = 95 - Math.Round(barHeight)
            NodeSM.Size.Width = 2.25
            NodeSM.Size.Height = Math.Round(barHeight)
            ' Binding to the gauge value named "Default" makes every bar respond to the same
            ' reading.
            NodeSM.ValueSource = "Default"

            Dim NodeSt As New State

            NodeSt.Name = "StateLevel" & I.ToString
            ' The threshold climbs 0.6716 per index step above TEMP_HUD_LOW, so the last bar (I =
            ' 129) starts about 86.64 above it.
            NodeSt.StartValue = (I * 0.6716F) + TEMP_HUD_LOW
            ' An EndValue of 1000 leaves the state open upward: a bar takes the state colour for
            ' any reading from its StartValue up to 1000 and otherwise shows the dimmed FillColor
            ' set above.
            NodeSt.EndValue = 1000
            NodeSM.States.Add(NodeSt)

            NodeSt.FillColor = Me.myGraphics.ColorScheme.Temperature.NumericDisplay.RangeOK.Color
            NodeSt.FillGradientType = GradientType.None

            ' The colour depends on the bar's own threshold, not the live reading. A StartValue
            ' above TEMP_HUD_CAUTION and below TEMP_HUD_WARNING gets caution, and one at or above
            ' TEMP_HUD_WARNING gets alert. Anything else keeps the OK colour from the line above,
            ' including a StartValue exactly equal to TEMP_HUD_CAUTION.
            If (NodeSt.StartValue > TEMP_HUD_CAUTION And NodeSt.StartValue < TEMP_HUD_WARNING) Then
              NodeSt.FillColor = Me.myGraphics.ColorScheme.Temperature.NumericDisplay.RangeCaution.Color
            ElseIf (NodeSt.StartValue >= TEMP_HUD_WARNING) Then
              NodeSt.FillColor = Me.myGraphics.ColorScheme.Temperature.NumericDisplay.RangeAlert.Color
            End If
          Next
        Else
          ' Celsius bar graph: 40 bars at I = 0, 2, ..., 78, built the same way as the Fahrenheit
          ' branch but without the 1.6 and 1.65 scaling.
          For I As Integer = 0 To 78 Step 2
            ' Trace: I = 0 gives about 7.5, rounded to 8, and I = 78 gives exp(2.6 - 3.25)*65+5 ≈
            ' 38.9, rounded to 39.
            Dim barHeight As Single = CSng(Math.Exp((I) / 30 - (13 / 4)) * 65) + 5
            Dim NodeSM As New StateIndicator

            Me.TempGauge1.StateIndicators.Add(NodeSM)

            NodeSM.IndicatorStyle = StateIndicatorStyle.Rectangle
            NodeSM.FillGradientType = GradientType.None
            NodeSM.FillColor = Me.myGraphics.ColorScheme.Temperature.NumericDisplay.TextDimmed.Color
            NodeSM.ShadowOffset = 0
            NodeSM.Parent = ""
            ' X runs from 2 at I = 0 to 95.6 at I = 78, 2.4 units apart per bar, with each bar
            ' 2.25 wide.
            NodeSM.Location.X = ((I * 1.2F) + 2)
            NodeSM.Location.Y = 95 - Math.Round(barHeight)
            NodeSM.Size.Width = 2.25
            NodeSM.Size.Height = Math.Round(barHeight)
            NodeSM.ValueSource = "Default"

            Dim NodeSt As New State
            NodeSt.Name = "StateLevel" & I.ToString
            ' The threshold climbs 0.625 per index step, so the last bar (I = 78) starts 48.75
            ' above TEMP_HUD_LOW.
            NodeSt.StartValue = (I * 0.625F) + TEMP_HUD_LOW
            NodeSt.EndValue = 1000
            NodeSM.States.Add(NodeSt)


            NodeSt.FillColor = Me.myGraphics.ColorScheme.Temperature.NumericDisplay.RangeOK.Color
            NodeSt.FillGradientType = GradientType.None

            If (NodeSt.StartValue > TEMP_HUD_CAUTION And NodeSt.StartValue < TEMP_HUD_WARNING) Then
              NodeSt.FillColor = Me.myGraphics.ColorScheme.Temperature.NumericDisplay.RangeCaution.Color
            ElseIf (NodeSt.StartValue >= TEMP_HUD_WARNING) Then
              NodeSt.FillColor = Me.myGraphics.ColorScheme.Temperature.NumericDisplay.RangeAlert.Color
            End If
          Next
        End If

      End With

      ' TempGauge2 gets the same size, frame, fonts and Temperature colours as TempGauge1. Its
      ' formats carry no decimal and no unit letter, its current reading ends in "dB", and its
      ' bars use the NOISE_HUD_* bounds.
      With Me.TempGauge2
        .AntiAliasing = Dundas.Gauges.WinControl.AntiAliasing.All
        .TextAntiAliasingQuality = Dundas.Gauges.WinControl.TextAntiAliasingQuality.High
        .Width = 225
        .Height = 120

        .BackFrame.BackColor = myGraphics.ColorScheme.Temperature.Container.Background.Color
        .BackFrame.BorderColor = myGraphics.ColorScheme.Temperature.Container.Border.Color

        With .NumericIndicators("Average")
          .Font = New System.Drawing.Font("Agency FB", 8.26)
          .LedDimColor = myGraphics.ColorScheme.Temperature.NumericDisplay.TextDimmed.Color
          .DigitColor = myGraphics.ColorScheme.Temperature.NumericDisplay.Text.Color
          .DecimalColor = .DigitColor
          .SeparatorColor = Color.Transparent
          .OffString = "OFF"
          .OutOfRangeString = "N/A"
          ' The three trailing spaces match the length of the ".0C" or ".0F" tail used in
          ' TempGauge1's formats.
          .FormatString = "AVG ###   "
        End With

        With .NumericIndicators("Min")
          .Font = New System.Drawing.Font("Agency FB", 8.26)
          .LedDimColor = myGraphics.ColorScheme.Temperature.NumericDisplay.TextDimmed.Color
          .DigitColor = myGraphics.ColorScheme.Temperature.NumericDisplay.Text.Color
          .DecimalColor = .DigitColor
          .SeparatorColor = Color.Transparent
          .OffString = "OFF"
          .OutOfRangeString = "TOO LOW"
          .FormatString = "MIN ###   "
        End With

        With .NumericIndicators("Max")
          .Font = New System.Drawing.Font("Agency FB", 8.26)
          .LedDimColor = myGraphics.ColorScheme.Temperature.NumericDisplay.TextDimmed.Color
          .DigitColor = myGraphics.ColorScheme.Temperature.NumericDisplay.Text.Color
          .DecimalColor = .DigitColor
          .SeparatorColor = Color.Transparent
          .OffString = "OFF"
          .OutOfRangeString = "TOO HIGH"
          .FormatString = "MAX ###   "
        End With

        With .NumericIndicators("Current")
          .Font = New System.Drawing.Font("Agency FB", 8.26)
          .LedDimColor = myGraphics.ColorScheme.Temperature.NumericDisplay.TextDimmed.Color
          .DigitColor = myGraphics.ColorScheme.Temperature.NumericDisplay.Text.Color
          .DecimalColor = .DigitColor
          .SeparatorColor = Color.Transparent
          .OffString = "OFF"
          .OutOfRangeString = "RANGE"
          .FormatString = " ###dB"
        End With

        With .NumericIndicators("Caption")
          .Font = New System.Drawing.Font("Agency FB", 8.26)
          .LedDimColor = myGraphics.ColorScheme.Temperature.NumericDisplay.TextDimmed.Color
          .DigitColor = myGraphics.ColorScheme.Temperature.NumericDisplay.Text.Color
          .DecimalColor = .DigitColor
          .SeparatorColor = Color.Transparent
          ' The same 20-character caption placeholder as on TempGauge1.
          .OffString = "SENSOR NAME" & StrDup(9, " ")
        End With

        ' State Indicators
        For I As Integer = 0 To 78 Step 2
          ' Always 40 bars with the Celsius geometry, whatever ConvertToFahrenheit holds; the
          ' heights trace as in the Celsius branch above, 8 up to 39.
          Dim barHeight As Single = CSng(Math.Exp((I) / 30 - (13 / 4)) * 65) + 5
          Dim NodeSM As New StateIndicator

          Me.TempGauge2.StateIndicators.Add(NodeSM)

          NodeSM.IndicatorStyle = StateIndicatorStyle.Rectangle
          NodeSM.FillGradientType = GradientType.None
          NodeSM.FillColor = Me.myGraphics.ColorScheme.Temperature.NumericDisplay.TextDimmed.Color
          NodeSM.ShadowOffset = 0
          NodeSM.Parent = ""
          NodeSM.Location.X = ((I * 1.2F) + 2)
          NodeSM.Location.Y = 95 - Math.Round(barHeight)
          NodeSM.Size.Width = 2.25
          NodeSM.Size.Height = Math.Round(barHeight)
          NodeSM.ValueSource = "Default"

          Dim NodeSt As New State
          NodeSt.Name = "StateLevel" & I.ToString
          ' The threshold climbs 0.3875 per index step above NOISE_HUD_LOW, so the last bar (I =
          ' 78) starts 30.225 above it.
          NodeSt.StartValue = (I * 0.3875F) + NOISE_HUD_LOW
          NodeSt.EndValue = 1000
          NodeSM.States.Add(NodeSt)


          NodeSt.FillColor = Me.myGraphics.ColorScheme.Temperature.NumericDisplay.RangeOK.Color
          NodeSt.FillGradientType = GradientType.None

          ' The same three-band choice as on TempGauge1, with NOISE_HUD_CAUTION and
          ' NOISE_HUD_WARNING as bounds. The band colours still come from the Temperature section
          ' of the scheme.
          If (NodeSt.StartValue > NOISE_HUD_CAUTION And NodeSt.StartValue < NOISE_HUD_WARNING) Then
            NodeSt.FillColor = Me.myGraphics.ColorScheme.Temperature.NumericDisplay.RangeCaution.Color
          ElseIf (NodeSt.StartValue >= NOISE_HUD_WARNING) Then
            NodeSt.FillColor = Me.myGraphics.ColorScheme.Temperature.NumericDisplay.RangeAlert.Color
          End If
        Next
      End With

      ' The fan gauges form the right-hand column, level with the two left-column gauges at y 5
      ' and 130.
      FanGauge1.Left = 235
      FanGauge1.Top = 5

      FanGauge2.Left = 235
      FanGauge2.Top = 130

      ' FanGauge2 below gets identical settings line for line, so the two gauges only look alike
      ' while both blocks are edited together.
      With Me.FanGauge1
        .AntiAliasing = Dundas.Gauges.WinControl.AntiAliasing.All
        .TextAntiAliasingQuality = Dundas.Gauges.WinControl.TextAntiAliasingQuality.High
        .Width = 225
        .Height = 120
        .BackColor = Color.Empty

        .BackFrame.BackColor = myGraphics.ColorScheme.Fan.Container.Background.Color
        .BackFrame.FrameColor = myGraphics.ColorScheme.Fan.Container.Border.Color

        ' These look-ups need the control to hold a circular gauge, pointer and scale each named
        ' "Default", plus a label named "RPM". Every colour here is taken from the Fan section of
        ' the scheme.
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
        .CircularGauges("Default").Scales("Default").MajorTickMark.BorderWidth = 0
        .CircularGauges("Default").Scales("Default").MinorTickMark.BorderColor = myGraphics.ColorScheme.Fan.Scale.MinorTickBorder.Color
        .CircularGauges("Default").Scales("Default").MinorTickMark.FillColor = myGraphics.ColorScheme.Fan.Scale.MinorTickFill.Color
        .CircularGauges("Default").Scales("Default").MinorTickMark.BorderWidth = 0
        .CircularGauges("Default").Scales("Default").LabelStyle.TextColor = myGraphics.ColorScheme.Fan.Scale.Label.Color

        .Labels("RPM").TextColor = myGraphics.ColorScheme.Fan.Label.Text.Color

        ' Unlike the temperature indicators, the fan indicators set no DecimalColor, and each one
        ' reports an out-of-range value as "LIMIT".
        With .NumericIndicators("Min")
          .LedDimColor = myGraphics.ColorScheme.Fan.NumericDisplay.TextDimmed.Color
          .DigitColor = myGraphics.ColorScheme.Fan.NumericDisplay.Text.Color
          .SeparatorColor = Color.Transparent
          .Font = New System.Drawing.Font("Agency FB", 8.26)
          .OffString = "OFF"
          .OutOfRangeString = "LIMIT"
          .FormatString = "MIN 0### RPM"
        End With

        With .NumericIndicators("Max")
          .LedDimColor = myGraphics.ColorScheme.Fan.NumericDisplay.TextDimmed.Color
          .DigitColor = myGraphics.ColorScheme.Fan.NumericDisplay.Text.Color
          .SeparatorColor = Color.Transparent
          .Font = New System.Drawing.Font("Agency FB", 8.26)
          .OffString = "OFF"
          .OutOfRangeString = "LIMIT"
          .FormatString = "MAX 0### RPM"
        End With

        With .NumericIndicators("Average")
          .LedDimColor = myGraphics.ColorScheme.Fan.NumericDisplay.TextDimmed.Color
          .DigitColor = myGraphics.ColorScheme.Fan.NumericDisplay.Text.Color
          .SeparatorColor = Color.Transparent
          .Font = New System.Drawing.Font("Agency FB", 8.26)
          .OffString = "OFF"
          .OutOfRangeString = "LIMIT"
          .FormatString = "AVG 0### RPM"
        End With

        With .NumericIndicators("Current")
          .LedDimColor = myGraphics.ColorScheme.Fan.NumericDisplay.TextDimmed.Color
          .DigitColor = myGraphics.ColorScheme.Fan.NumericDisplay.Text.Color
          .SeparatorColor = Color.Transparent
          .Font = New System.Drawing.Font("Agency FB", 8.26)
          .OffString = "OFF"
          .OutOfRangeString = "LIMIT"
          .FormatString = "0### RPM"
        End With

        With .NumericIndicators("Caption")
          .LedDimColor = myGraphics.ColorScheme.Fan.NumericDisplay.TextDimmed.Color
          .DigitColor = myGraphics.ColorScheme.Fan.NumericDisplay.Text.Color
          .SeparatorColor = Color.Transparent
          .Font = New System.Drawing.Font("Agency FB", 8.26)
          ' "FAN NAME" plus 12 spaces gives 20 characters, matching the sensor captions on the
          ' temperature gauges.
          .OffString = "FAN NAME" & StrDup(12, " ")
        End With
      End With

      ' A copy of the FanGauge1 setup above, with the same scheme colours, formats and captions.
      With Me.FanGauge2
        .AntiAliasing = Dundas.Gauges.WinControl.AntiAliasing.All
        .TextAntiAliasingQuality = Dundas.Gauges.WinControl.TextAntiAliasingQuality.High
        .Width = 225
        .Height = 120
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
        .CircularGauges("Default").Scales("Default").MajorTickMark.BorderWidth = 0
        .CircularGauges("Default").Scales("Default").MinorTickMark.BorderColor = myGraphics.ColorScheme.Fan.Scale.MinorTickBorder.Color
        .CircularGauges("Default").Scales("Default").MinorTickMark.FillColor = myGraphics.ColorScheme.Fan.Scale.MinorTickFill.Color
        .CircularGauges("Default").Scales("Default").MinorTickMark.BorderWidth = 0
        .CircularGauges("Default").Scales("Default").LabelStyle.TextColor = myGraphics.ColorScheme.Fan.Scale.Label.Color

        .Labels("RPM").TextColor = myGraphics.ColorScheme.Fan.Label.Text.Color

        With .NumericIndicators("Min")
          .LedDimColor = myGraphics.ColorScheme.Fan.NumericDisplay.TextDimmed.Color
          .DigitColor = myGraphics.ColorScheme.Fan.NumericDisplay.Text.Color
          .SeparatorColor = Color.Transparent
          .Font = New System.Drawing.Font("Agency FB", 8.26)
          .OffString = "OFF"
          .OutOfRangeString = "LIMIT"
          .FormatString = "MIN 0### RPM"
        End With

        With .NumericIndicators("Max")
          .LedDimColor = myGraphics.ColorScheme.Fan.NumericDisplay.TextDimmed.Color
          .DigitColor = myGraphics.ColorScheme.Fan.NumericDisplay.Text.Color
          .SeparatorColor = Color.Transparent
          .Font = New System.Drawing.Font("Agency FB", 8.26)
          .OffString = "OFF"
          .OutOfRangeString = "LIMIT"
          .FormatString = "MAX 0### RPM"
        End With

        With .NumericIndicators("Average")
          .LedDimColor = myGraphics.ColorScheme.Fan.NumericDisplay.TextDimmed.Color
          .DigitColor = myGraphics.ColorScheme.Fan.NumericDisplay.Text.Color
          .SeparatorColor = Color.Transparent
          .Font = New System.Drawing.Font("Agency FB", 8.26)
          .OffString = "OFF"
          .OutOfRangeString = "LIMIT"
          .FormatString = "AVG 0### RPM"
        End With

        With .NumericIndicators("Current")
          .LedDimColor = myGraphics.ColorScheme.Fan.NumericDisplay.TextDimmed.Color
          .DigitColor = myGraphics.ColorScheme.Fan.NumericDisplay.Text.Color
          .SeparatorColor = Color.Transparent
          .Font = New System.Drawing.Font("Agency FB", 8.26)
          .OffString = "OFF"
          .OutOfRangeString = "LIMIT"
          .FormatString = "0### RPM"
        End With

        With .NumericIndicators("Caption")
          .LedDimColor = myGraphics.ColorScheme.Fan.NumericDisplay.TextDimmed.Color
          .DigitColor = myGraphics.ColorScheme.Fan.NumericDisplay.Text.Color
          .SeparatorColor = Color.Transparent
          .Font = New System.Drawing.Font("Agency FB", 8.26)
          .OffString = "FAN NAME" & StrDup(12, " ")
        End With
      End With
    Catch ex As Exception
      ' GetCurrentMethod.Name yields "InitializeDundasTemperature", so the message names this
      ' method followed by the exception text. The exception is not rethrown, so the caller goes
      ' on with only the gauges configured before the failure.
      NotifyMsg("Error in " & System.Reflection.MethodInfo.GetCurrentMethod.Name & ", " & ex.Message, My.Resources.iconError)
    End Try
  End Sub

#End Region

End Class
