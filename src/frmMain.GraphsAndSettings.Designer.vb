Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeGraphsAndSettings()
        Dim NumericIndicator1 As New Dundas.Gauges.WinControl.NumericIndicator
        Dim NumericIndicator2 As New Dundas.Gauges.WinControl.NumericIndicator
        Dim NumericIndicator3 As New Dundas.Gauges.WinControl.NumericIndicator
        Dim NumericIndicator4 As New Dundas.Gauges.WinControl.NumericIndicator
        Dim NumericIndicator5 As New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue1 As New Dundas.Gauges.WinControl.InputValue
        Dim CalculatedValueAverage1 As New Dundas.Gauges.WinControl.CalculatedValueAverage
        Dim CalculatedValueMin1 As New Dundas.Gauges.WinControl.CalculatedValueMin
        Dim CalculatedValueMax1 As New Dundas.Gauges.WinControl.CalculatedValueMax
        Dim LinearGauge1 As New Dundas.Gauges.WinControl.LinearGauge
        Dim LinearRange1 As New Dundas.Gauges.WinControl.LinearRange
        Dim LinearRange2 As New Dundas.Gauges.WinControl.LinearRange
        Dim NumericIndicator6 As New Dundas.Gauges.WinControl.NumericIndicator
        Dim NumericIndicator7 As New Dundas.Gauges.WinControl.NumericIndicator
        Dim NumericIndicator8 As New Dundas.Gauges.WinControl.NumericIndicator
        Dim NumericIndicator9 As New Dundas.Gauges.WinControl.NumericIndicator
        Dim NumericIndicator10 As New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue2 As New Dundas.Gauges.WinControl.InputValue
        Dim CalculatedValueAverage2 As New Dundas.Gauges.WinControl.CalculatedValueAverage
        Dim CalculatedValueMin2 As New Dundas.Gauges.WinControl.CalculatedValueMin
        Dim CalculatedValueMax2 As New Dundas.Gauges.WinControl.CalculatedValueMax
        Dim CalculatedValueLinear1 As New Dundas.Gauges.WinControl.CalculatedValueLinear
        Dim ChartArea1 As New Dundas.Charting.WinControl.ChartArea
        Dim Legend1 As New Dundas.Charting.WinControl.Legend
        Dim Series1 As New Dundas.Charting.WinControl.Series
        Dim Title1 As New Dundas.Charting.WinControl.Title
        Dim ChartArea2 As New Dundas.Charting.WinControl.ChartArea
        Dim Legend2 As New Dundas.Charting.WinControl.Legend
        Dim Series2 As New Dundas.Charting.WinControl.Series
        Dim Title2 As New Dundas.Charting.WinControl.Title
        '
        'TempGauge2.NumericIndicators
        '
        NumericIndicator1.BackColor = System.Drawing.Color.Transparent
        NumericIndicator1.BackGradientEndColor = System.Drawing.Color.Transparent
        NumericIndicator1.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator1.BorderColor = System.Drawing.Color.Transparent
        NumericIndicator1.BorderWidth = 0
        NumericIndicator1.DecimalColor = System.Drawing.Color.Orange
        NumericIndicator1.Decimals = 0
        NumericIndicator1.DigitColor = System.Drawing.Color.Orange
        NumericIndicator1.Digits = 4
        NumericIndicator1.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), _
                    Integer), CType(CType(0, Byte), Integer))
        NumericIndicator1.Location.X = 48.0!
        NumericIndicator1.Location.Y = 20.0!
        NumericIndicator1.Name = "Current"
        NumericIndicator1.Parent = ""
        NumericIndicator1.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        NumericIndicator1.Size.Height = 35.0!
        NumericIndicator1.Size.Width = 50.0!
        NumericIndicator1.ValueSource = "Default"
        NumericIndicator2.BackColor = System.Drawing.Color.Transparent
        NumericIndicator2.BackGradientEndColor = System.Drawing.Color.Transparent
        NumericIndicator2.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator2.BorderColor = System.Drawing.Color.Transparent
        NumericIndicator2.BorderWidth = 0
        NumericIndicator2.DecimalColor = System.Drawing.Color.Orange
        NumericIndicator2.DigitColor = System.Drawing.Color.Orange
        NumericIndicator2.Digits = 10
        NumericIndicator2.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), _
                    Integer), CType(CType(0, Byte), Integer))
        NumericIndicator2.Location.X = 1.999999!
        NumericIndicator2.Location.Y = 19.99999!
        NumericIndicator2.Name = "Min"
        NumericIndicator2.Parent = ""
        NumericIndicator2.ShowDecimalPoint = True
        NumericIndicator2.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        NumericIndicator2.Size.Height = 25.0!
        NumericIndicator2.Size.Width = 45.0!
        NumericIndicator2.ValueSource = "Default.Min"
        NumericIndicator3.BackColor = System.Drawing.Color.Transparent
        NumericIndicator3.BackGradientEndColor = System.Drawing.Color.Transparent
        NumericIndicator3.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator3.BorderColor = System.Drawing.Color.Transparent
        NumericIndicator3.BorderWidth = 0
        NumericIndicator3.DecimalColor = System.Drawing.Color.Orange
        NumericIndicator3.DigitColor = System.Drawing.Color.Orange
        NumericIndicator3.Digits = 10
        NumericIndicator3.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), _
                    Integer), CType(CType(0, Byte), Integer))
        NumericIndicator3.Location.X = 1.999999!
        NumericIndicator3.Location.Y = 40.74073!
        NumericIndicator3.Name = "Max"
        NumericIndicator3.Parent = ""
        NumericIndicator3.ShowDecimalPoint = True
        NumericIndicator3.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        NumericIndicator3.Size.Height = 25.0!
        NumericIndicator3.Size.Width = 45.0!
        NumericIndicator3.ValueSource = "Default.Max"
        NumericIndicator4.BackColor = System.Drawing.Color.Transparent
        NumericIndicator4.BackGradientEndColor = System.Drawing.Color.Transparent
        NumericIndicator4.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator4.BorderColor = System.Drawing.Color.Transparent
        NumericIndicator4.BorderWidth = 0
        NumericIndicator4.DecimalColor = System.Drawing.Color.Orange
        NumericIndicator4.DigitColor = System.Drawing.Color.Orange
        NumericIndicator4.Digits = 20
        NumericIndicator4.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), _
                    Integer), CType(CType(0, Byte), Integer))
        NumericIndicator4.Location.X = 5.0!
        NumericIndicator4.Location.Y = 5.0!
        NumericIndicator4.Name = "Caption"
        NumericIndicator4.Parent = ""
        NumericIndicator4.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        NumericIndicator4.Size.Height = 15.0!
        NumericIndicator4.Size.Width = 90.0!
        NumericIndicator5.BackColor = System.Drawing.Color.Transparent
        NumericIndicator5.BackGradientEndColor = System.Drawing.Color.Transparent
        NumericIndicator5.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator5.BorderColor = System.Drawing.Color.Transparent
        NumericIndicator5.BorderWidth = 0
        NumericIndicator5.Digits = 10
        NumericIndicator5.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), _
                    Integer), CType(CType(0, Byte), Integer))
        NumericIndicator5.Location.X = 1.999999!
        NumericIndicator5.Location.Y = 59.99998!
        NumericIndicator5.Name = "Average"
        NumericIndicator5.Parent = ""
        NumericIndicator5.ShowDecimalPoint = True
        NumericIndicator5.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        NumericIndicator5.Size.Height = 25.0!
        NumericIndicator5.Size.Width = 45.0!
        NumericIndicator5.ValueSource = "Default.Average"
        Me.TempGauge2.NumericIndicators.Add(NumericIndicator1)
        Me.TempGauge2.NumericIndicators.Add(NumericIndicator2)
        Me.TempGauge2.NumericIndicators.Add(NumericIndicator3)
        Me.TempGauge2.NumericIndicators.Add(NumericIndicator4)
        Me.TempGauge2.NumericIndicators.Add(NumericIndicator5)
        Me.TempGauge2.Size = New System.Drawing.Size(225, 120)
        Me.TempGauge2.TabIndex = 12
        '
        'TempGauge2.Values
        '
        CalculatedValueAverage1.BaseValueName = "Default"
        CalculatedValueAverage1.Name = "Average"
        CalculatedValueMin1.BaseValueName = "Default"
        CalculatedValueMin1.Name = "Min"
        CalculatedValueMax1.BaseValueName = "Default"
        CalculatedValueMax1.Name = "Max"
        InputValue1.CalculatedValues.Add(CalculatedValueAverage1)
        InputValue1.CalculatedValues.Add(CalculatedValueMin1)
        InputValue1.CalculatedValues.Add(CalculatedValueMax1)
        InputValue1.HistoryDepth = CType(3600, Long)
        InputValue1.Name = "Default"
        Me.TempGauge2.Values.Add(InputValue1)
        '
        'TempGauge1
        '
        Me.TempGauge1.AutoLayout = False
        Me.TempGauge1.BackColor = System.Drawing.Color.Transparent
        Me.TempGauge1.BackFrame.BackColor = System.Drawing.Color.Transparent
        Me.TempGauge1.BackFrame.BackGradientEndColor = System.Drawing.Color.Black
        Me.TempGauge1.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.TempGauge1.BackFrame.BorderColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.TempGauge1.BackFrame.BorderWidth = 2
        Me.TempGauge1.BackFrame.FrameColor = System.Drawing.Color.Transparent
        Me.TempGauge1.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.TempGauge1.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.TempGauge1.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.RoundedRectangular
        Me.TempGauge1.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.TempGauge1.BackFrame.FrameWidth = 1.0!
        Me.TempGauge1.InternalBackgroundPaint = False
        '
        'TempGauge1.LinearGauges
        '
        LinearGauge1.BackFrame.BorderColor = System.Drawing.Color.Transparent
        LinearGauge1.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        LinearGauge1.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        LinearGauge1.BackFrame.FrameWidth = 0.0!
        LinearGauge1.Location.X = 2.0!
        LinearGauge1.Location.Y = 70.0!
        LinearGauge1.Name = "Default"
        LinearRange1.DistanceFromScale = 0.0!
        LinearRange1.EndValue = 10.0R
        LinearRange1.EndWidth = 15.0!
        LinearRange1.FillColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        LinearRange1.Name = "Positive"
        LinearRange1.Placement = Dundas.Gauges.WinControl.Placement.Outside
        LinearRange1.StartValue = 0.0R
        LinearRange1.StartWidth = 15.0!
        LinearRange2.DistanceFromScale = 0.0!
        LinearRange2.EndValue = 0.0R
        LinearRange2.FillColor = System.Drawing.Color.Blue
        LinearRange2.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        LinearRange2.Name = "Negative"
        LinearRange2.Placement = Dundas.Gauges.WinControl.Placement.Outside
        LinearRange2.StartValue = -10.0R
        LinearGauge1.Ranges.Add(LinearRange1)
        LinearGauge1.Ranges.Add(LinearRange2)
        LinearGauge1.Size.Height = 30.0!
        LinearGauge1.Size.Width = 96.0!
        Me.TempGauge1.LinearGauges.Add(LinearGauge1)
        Me.TempGauge1.Location = New System.Drawing.Point(4, 5)
        Me.TempGauge1.Name = "TempGauge1"
        '
        'TempGauge1.NumericIndicators
        '
        NumericIndicator6.BackColor = System.Drawing.Color.Transparent
        NumericIndicator6.BackGradientEndColor = System.Drawing.Color.Transparent
        NumericIndicator6.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator6.BorderColor = System.Drawing.Color.Transparent
        NumericIndicator6.BorderWidth = 0
        NumericIndicator6.DecimalColor = System.Drawing.Color.Orange
        NumericIndicator6.DigitColor = System.Drawing.Color.Orange
        NumericIndicator6.Digits = 4
        NumericIndicator6.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), _
                    Integer), CType(CType(0, Byte), Integer))
        NumericIndicator6.Location.X = 48.0!
        NumericIndicator6.Location.Y = 20.0!
        NumericIndicator6.Name = "Current"
        NumericIndicator6.Parent = ""
        NumericIndicator6.ShowDecimalPoint = True
        NumericIndicator6.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        NumericIndicator6.Size.Height = 35.0!
        NumericIndicator6.Size.Width = 50.0!
        NumericIndicator6.ValueSource = "Default"
        NumericIndicator7.BackColor = System.Drawing.Color.Transparent
        NumericIndicator7.BackGradientEndColor = System.Drawing.Color.Transparent
        NumericIndicator7.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator7.BorderColor = System.Drawing.Color.Transparent
        NumericIndicator7.BorderWidth = 0
        NumericIndicator7.DecimalColor = System.Drawing.Color.Orange
        NumericIndicator7.DigitColor = System.Drawing.Color.Orange
        NumericIndicator7.Digits = 10
        NumericIndicator7.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), _
                    Integer), CType(CType(0, Byte), Integer))
        NumericIndicator7.Location.X = 1.999999!
        NumericIndicator7.Location.Y = 19.99999!
        NumericIndicator7.Name = "Min"
        NumericIndicator7.Parent = ""
        NumericIndicator7.ShowDecimalPoint = True
        NumericIndicator7.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        NumericIndicator7.Size.Height = 25.0!
        NumericIndicator7.Size.Width = 45.0!
        NumericIndicator7.ValueSource = "Default.Min"
        NumericIndicator8.BackColor = System.Drawing.Color.Transparent
        NumericIndicator8.BackGradientEndColor = System.Drawing.Color.Transparent
        NumericIndicator8.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator8.BorderColor = System.Drawing.Color.Transparent
        NumericIndicator8.BorderWidth = 0
        NumericIndicator8.DecimalColor = System.Drawing.Color.Orange
        NumericIndicator8.DigitColor = System.Drawing.Color.Orange
        NumericIndicator8.Digits = 10
        NumericIndicator8.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), _
                    Integer), CType(CType(0, Byte), Integer))
        NumericIndicator8.Location.X = 1.999999!
        NumericIndicator8.Location.Y = 40.74073!
        NumericIndicator8.Name = "Max"
        NumericIndicator8.Parent = ""
        NumericIndicator8.ShowDecimalPoint = True
        NumericIndicator8.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        NumericIndicator8.Size.Height = 25.0!
        NumericIndicator8.Size.Width = 45.0!
        NumericIndicator8.ValueSource = "Default.Max"
        NumericIndicator9.BackColor = System.Drawing.Color.Transparent
        NumericIndicator9.BackGradientEndColor = System.Drawing.Color.Transparent
        NumericIndicator9.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator9.BorderColor = System.Drawing.Color.Transparent
        NumericIndicator9.BorderWidth = 0
        NumericIndicator9.DecimalColor = System.Drawing.Color.Orange
        NumericIndicator9.DigitColor = System.Drawing.Color.Orange
        NumericIndicator9.Digits = 20
        NumericIndicator9.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), _
                    Integer), CType(CType(0, Byte), Integer))
        NumericIndicator9.Location.X = 5.392156!
        NumericIndicator9.Location.Y = 4.259259!
        NumericIndicator9.Name = "Caption"
        NumericIndicator9.Parent = ""
        NumericIndicator9.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        NumericIndicator9.Size.Height = 15.0!
        NumericIndicator9.Size.Width = 90.0!
        NumericIndicator10.BackColor = System.Drawing.Color.Transparent
        NumericIndicator10.BackGradientEndColor = System.Drawing.Color.Transparent
        NumericIndicator10.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator10.BorderColor = System.Drawing.Color.Transparent
        NumericIndicator10.BorderWidth = 0
        NumericIndicator10.Digits = 10
        NumericIndicator10.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), _
                    Integer), CType(CType(0, Byte), Integer))
        NumericIndicator10.Location.X = 1.999999!
        NumericIndicator10.Location.Y = 59.99998!
        NumericIndicator10.Name = "Average"
        NumericIndicator10.Parent = ""
        NumericIndicator10.ShowDecimalPoint = True
        NumericIndicator10.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        NumericIndicator10.Size.Height = 25.0!
        NumericIndicator10.Size.Width = 45.0!
        NumericIndicator10.ValueSource = "Default.Average"
        Me.TempGauge1.NumericIndicators.Add(NumericIndicator6)
        Me.TempGauge1.NumericIndicators.Add(NumericIndicator7)
        Me.TempGauge1.NumericIndicators.Add(NumericIndicator8)
        Me.TempGauge1.NumericIndicators.Add(NumericIndicator9)
        Me.TempGauge1.NumericIndicators.Add(NumericIndicator10)
        Me.TempGauge1.Size = New System.Drawing.Size(225, 120)
        Me.TempGauge1.TabIndex = 11
        '
        'TempGauge1.Values
        '
        CalculatedValueAverage2.BaseValueName = "Default"
        CalculatedValueAverage2.Name = "Average"
        CalculatedValueMin2.BaseValueName = "Default"
        CalculatedValueMin2.Name = "Min"
        CalculatedValueMax2.BaseValueName = "Default"
        CalculatedValueMax2.Name = "Max"
        CalculatedValueLinear1.Adder = 32.0R
        CalculatedValueLinear1.BaseValueName = "Default"
        CalculatedValueLinear1.Multiplier = 18.0R
        CalculatedValueLinear1.Name = "Linear4"
        InputValue2.CalculatedValues.Add(CalculatedValueAverage2)
        InputValue2.CalculatedValues.Add(CalculatedValueMin2)
        InputValue2.CalculatedValues.Add(CalculatedValueMax2)
        InputValue2.CalculatedValues.Add(CalculatedValueLinear1)
        InputValue2.HistoryDepth = CType(3600, Long)
        InputValue2.Name = "Default"
        Me.TempGauge1.Values.Add(InputValue2)
        '
        'PanelGraphs
        '
        Me.PanelGraphs.BackColor = System.Drawing.Color.DimGray
        Me.PanelGraphs.Controls.Add(Me.FanChart)
        Me.PanelGraphs.Controls.Add(Me.TempChart)
        Me.PanelGraphs.Location = New System.Drawing.Point(754, 349)
        Me.PanelGraphs.Name = "PanelGraphs"
        Me.PanelGraphs.Size = New System.Drawing.Size(448, 223)
        Me.PanelGraphs.TabIndex = 14
        '
        'FanChart
        '
        Me.FanChart.BackColor = System.Drawing.Color.Transparent
        Me.FanChart.BorderLineColor = System.Drawing.Color.Empty
        Me.FanChart.BorderLineWidth = 0
        Me.FanChart.BorderSkin.FrameBackColor = System.Drawing.Color.Transparent
        Me.FanChart.BorderSkin.PageColor = System.Drawing.Color.AliceBlue
        ChartArea1.AxisX.LabelStyle.Format = "T"
        ChartArea1.AxisY.LineColor = System.Drawing.Color.White
        ChartArea1.Name = "Default"
        Me.FanChart.ChartAreas.Add(ChartArea1)
        Legend1.Docking = Dundas.Charting.WinControl.LegendDocking.Top
        Legend1.DockToChartArea = "Default"
        Legend1.Enabled = False
        Legend1.Name = "Default"
        Me.FanChart.Legends.Add(Legend1)
        Me.FanChart.Location = New System.Drawing.Point(220, 4)
        Me.FanChart.Name = "FanChart"
        Series1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Series1.BorderWidth = 2
        Series1.ChartType = "Spline"
        Series1.Name = "Series1"
        Series1.PaletteCustomColors = New System.Drawing.Color(-1) {}
        Series1.ShadowOffset = 1
        Series1.XValueType = Dundas.Charting.WinControl.ChartValueTypes.DateTime
        Me.FanChart.Series.Add(Series1)
        Me.FanChart.Size = New System.Drawing.Size(220, 207)
        Me.FanChart.TabIndex = 14
        Me.FanChart.Text = "Chart1"
        Title1.Color = System.Drawing.Color.White
        Title1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.Name = "Title1"
        Title1.Text = "Temperature change"
        Me.FanChart.Titles.Add(Title1)
        '
        'TempChart
        '
        Me.TempChart.BackColor = System.Drawing.Color.Transparent
        Me.TempChart.BorderLineColor = System.Drawing.Color.Empty
        Me.TempChart.BorderLineWidth = 0
        Me.TempChart.BorderSkin.FrameBackColor = System.Drawing.Color.Transparent
        Me.TempChart.BorderSkin.PageColor = System.Drawing.Color.AliceBlue
        ChartArea2.AxisX.LabelStyle.Format = "T"
        ChartArea2.AxisY.LineColor = System.Drawing.Color.White
        ChartArea2.Name = "Default"
        Me.TempChart.ChartAreas.Add(ChartArea2)
        Legend2.Docking = Dundas.Charting.WinControl.LegendDocking.Top
        Legend2.DockToChartArea = "Default"
        Legend2.Enabled = False
        Legend2.Name = "Default"
        Me.TempChart.Legends.Add(Legend2)
        Me.TempChart.Location = New System.Drawing.Point(8, 10)
        Me.TempChart.Name = "TempChart"
        Series2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Series2.BorderWidth = 2
        Series2.ChartType = "Spline"
        Series2.Name = "Series1"
        Series2.PaletteCustomColors = New System.Drawing.Color(-1) {}
        Series2.ShadowOffset = 1
        Series2.XValueType = Dundas.Charting.WinControl.ChartValueTypes.DateTime
        Me.TempChart.Series.Add(Series2)
        Me.TempChart.Size = New System.Drawing.Size(222, 208)
        Me.TempChart.TabIndex = 13
        Me.TempChart.Text = "Chart1"
        Title2.Color = System.Drawing.Color.White
        Title2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title2.Name = "Title1"
        Title2.Text = "Temperature change"
        Me.TempChart.Titles.Add(Title2)
        '
        'PanelSettings
        '
        Me.PanelSettings.BackColor = System.Drawing.Color.DimGray
        Me.PanelSettings.Controls.Add(Me.MySkinPopupLabel)
        Me.PanelSettings.Controls.Add(Me.SkinSelectBox)
        Me.PanelSettings.Controls.Add(Me.Panel38)
        Me.PanelSettings.Controls.Add(Me.Panel37)
        Me.PanelSettings.Controls.Add(Me.PictureBox_LEDColor)
        Me.PanelSettings.Controls.Add(Me.Panel36)
        Me.PanelSettings.Controls.Add(Me.Panel35)
        Me.PanelSettings.Controls.Add(Me.Panel34)
        Me.PanelSettings.Controls.Add(Me.Panel16)
        Me.PanelSettings.Controls.Add(Me.Panel12)
        Me.PanelSettings.Controls.Add(Me.Panel13)
        Me.PanelSettings.Controls.Add(Me.Panel14)
        Me.PanelSettings.Controls.Add(Me.Panel15)
        Me.PanelSettings.Controls.Add(Me.Panel11)
        Me.PanelSettings.Controls.Add(Me.Panel10)
        Me.PanelSettings.Controls.Add(Me.Panel22)
        Me.PanelSettings.Controls.Add(Me.Panel3)
        Me.PanelSettings.Controls.Add(Me.Panel9)
        Me.PanelSettings.Controls.Add(Me.Panel5)
        Me.PanelSettings.Controls.Add(Me.Panel7)
        Me.PanelSettings.Controls.Add(Me.Panel6)
        Me.PanelSettings.Controls.Add(Me.Panel8)
        Me.PanelSettings.Controls.Add(Me.Panel4)
        Me.PanelSettings.Controls.Add(Me.Panel2)
        Me.PanelSettings.Location = New System.Drawing.Point(808, 80)
        Me.PanelSettings.Name = "PanelSettings"
        Me.PanelSettings.Size = New System.Drawing.Size(492, 247)
        Me.PanelSettings.TabIndex = 15
        '
        'MySkinPopupLabel
        '
        Me.MySkinPopupLabel.AutoSize = True
        Me.MySkinPopupLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MySkinPopupLabel.ForeColor = System.Drawing.Color.White
        Me.MySkinPopupLabel.Location = New System.Drawing.Point(299, 15)
        Me.MySkinPopupLabel.Name = "MySkinPopupLabel"
        Me.MySkinPopupLabel.Size = New System.Drawing.Size(67, 14)
        Me.MySkinPopupLabel.TabIndex = 5
        Me.MySkinPopupLabel.Text = "Change Skin"
        '
        'SkinSelectBox
        '
        Me.SkinSelectBox.BackColor = System.Drawing.Color.Black
        Me.SkinSelectBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SkinSelectBox.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SkinSelectBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SkinSelectBox.ForeColor = System.Drawing.Color.White
        Me.SkinSelectBox.FormattingEnabled = True
        Me.SkinSelectBox.Items.AddRange(New Object() {"Night", "Ocean"})
        Me.SkinSelectBox.Location = New System.Drawing.Point(302, 35)
        Me.SkinSelectBox.Name = "SkinSelectBox"
        Me.SkinSelectBox.Size = New System.Drawing.Size(121, 22)
        Me.SkinSelectBox.TabIndex = 38
        '
        'Panel38
        '
        Me.Panel38.AutoSize = True
        Me.Panel38.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel38.Location = New System.Drawing.Point(261, 220)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(0, 0)
        Me.Panel38.TabIndex = 37
        '
        'Panel37
        '
        Me.Panel37.AutoSize = True
        Me.Panel37.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel37.Location = New System.Drawing.Point(261, 190)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(0, 0)
        Me.Panel37.TabIndex = 36
        '
        'PictureBox_LEDColor
        '
        Me.PictureBox_LEDColor.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_LEDColor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_LEDColor.Image = My.Resources.Resources.Night_LEDbar
        Me.PictureBox_LEDColor.Location = New System.Drawing.Point(10, 203)
        Me.PictureBox_LEDColor.Name = "PictureBox_LEDColor"
        Me.PictureBox_LEDColor.Size = New System.Drawing.Size(230, 20)
        Me.PictureBox_LEDColor.TabIndex = 35
        Me.PictureBox_LEDColor.TabStop = False
        '
        'Panel36
        '
        Me.Panel36.AutoSize = True
        Me.Panel36.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel36.Location = New System.Drawing.Point(10, 126)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(0, 0)
        Me.Panel36.TabIndex = 34
        '
        'Panel35
        '
        Me.Panel35.AutoSize = True
        Me.Panel35.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel35.Location = New System.Drawing.Point(261, 162)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(0, 0)
        Me.Panel35.TabIndex = 33
        '
        'Panel34
        '
        Me.Panel34.AutoSize = True
        Me.Panel34.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel34.Controls.Add(Me.Label23)
        Me.Panel34.Controls.Add(Me.Label22)
        Me.Panel34.Controls.Add(Me.myNumericUpDown_ColorG)
        Me.Panel34.Controls.Add(Me.myNumericUpDownTextBox_ColorG)
        Me.Panel34.Controls.Add(Me.myNumericUpDown_ColorB)
        Me.Panel34.Controls.Add(Me.myNumericUpDown_ColorR)
        Me.Panel34.Controls.Add(Me.myNumericUpDownTextBox_ColorR)
        Me.Panel34.Controls.Add(Me.Label21)
        Me.Panel34.Controls.Add(Me.myNumericUpDownTextBox_ColorB)
        Me.Panel34.Location = New System.Drawing.Point(10, 176)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(230, 26)
        Me.Panel34.TabIndex = 32
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(155, 6)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(14, 14)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "B"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(79, 5)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(15, 14)
        Me.Label22.TabIndex = 11
        Me.Label22.Text = "G"
        '
        'myNumericUpDown_ColorG
        '
        Me.myNumericUpDown_ColorG.BackgroundImage = My.Resources.Resources.Night_NumericUpDownButton
        Me.myNumericUpDown_ColorG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.myNumericUpDown_ColorG.Location = New System.Drawing.Point(130, 2)
        Me.myNumericUpDown_ColorG.Name = "myNumericUpDown_ColorG"
        Me.myNumericUpDown_ColorG.Size = New System.Drawing.Size(21, 21)
        Me.myNumericUpDown_ColorG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myNumericUpDown_ColorG.TabIndex = 8
        Me.myNumericUpDown_ColorG.TabStop = False
        '
        'myNumericUpDownTextBox_ColorG
        '
        Me.myNumericUpDownTextBox_ColorG.BackColor = System.Drawing.SystemColors.Window
        Me.myNumericUpDownTextBox_ColorG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myNumericUpDownTextBox_ColorG.Location = New System.Drawing.Point(96, 3)
        Me.myNumericUpDownTextBox_ColorG.Name = "myNumericUpDownTextBox_ColorG"
        Me.myNumericUpDownTextBox_ColorG.ReadOnly = True
        Me.myNumericUpDownTextBox_ColorG.Size = New System.Drawing.Size(30, 20)
        Me.myNumericUpDownTextBox_ColorG.TabIndex = 7
        '
        'myNumericUpDown_ColorB
        '
        Me.myNumericUpDown_ColorB.BackgroundImage = My.Resources.Resources.Night_NumericUpDownButton
        Me.myNumericUpDown_ColorB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.myNumericUpDown_ColorB.Location = New System.Drawing.Point(206, 2)
        Me.myNumericUpDown_ColorB.Name = "myNumericUpDown_ColorB"
        Me.myNumericUpDown_ColorB.Size = New System.Drawing.Size(21, 21)
        Me.myNumericUpDown_ColorB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myNumericUpDown_ColorB.TabIndex = 10
        Me.myNumericUpDown_ColorB.TabStop = False
        '
        'myNumericUpDown_ColorR
        '
        Me.myNumericUpDown_ColorR.BackgroundImage = My.Resources.Resources.Night_NumericUpDownButton
        Me.myNumericUpDown_ColorR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.myNumericUpDown_ColorR.Location = New System.Drawing.Point(54, 2)
        Me.myNumericUpDown_ColorR.Name = "myNumericUpDown_ColorR"
        Me.myNumericUpDown_ColorR.Size = New System.Drawing.Size(21, 21)
        Me.myNumericUpDown_ColorR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myNumericUpDown_ColorR.TabIndex = 6
        Me.myNumericUpDown_ColorR.TabStop = False
        '
        'myNumericUpDownTextBox_ColorR
        '
        Me.myNumericUpDownTextBox_ColorR.BackColor = System.Drawing.SystemColors.Window
        Me.myNumericUpDownTextBox_ColorR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myNumericUpDownTextBox_ColorR.ForeColor = System.Drawing.SystemColors.WindowText
        Me.myNumericUpDownTextBox_ColorR.Location = New System.Drawing.Point(20, 3)
        Me.myNumericUpDownTextBox_ColorR.Name = "myNumericUpDownTextBox_ColorR"
        Me.myNumericUpDownTextBox_ColorR.ReadOnly = True
        Me.myNumericUpDownTextBox_ColorR.Size = New System.Drawing.Size(30, 20)
        Me.myNumericUpDownTextBox_ColorR.TabIndex = 5
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(5, 5)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 14)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "R"
        '
        'myNumericUpDownTextBox_ColorB
        '
        Me.myNumericUpDownTextBox_ColorB.BackColor = System.Drawing.SystemColors.Window
        Me.myNumericUpDownTextBox_ColorB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myNumericUpDownTextBox_ColorB.Location = New System.Drawing.Point(172, 3)
        Me.myNumericUpDownTextBox_ColorB.Name = "myNumericUpDownTextBox_ColorB"
        Me.myNumericUpDownTextBox_ColorB.ReadOnly = True
        Me.myNumericUpDownTextBox_ColorB.Size = New System.Drawing.Size(30, 20)
        Me.myNumericUpDownTextBox_ColorB.TabIndex = 9
        '
        'Panel16
        '
        Me.Panel16.AutoSize = True
        Me.Panel16.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel16.Location = New System.Drawing.Point(261, 135)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(0, 0)
        Me.Panel16.TabIndex = 14
        '
        'Panel12
        '
        Me.Panel12.AutoSize = True
        Me.Panel12.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel12.Location = New System.Drawing.Point(376, 60)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(0, 0)
        Me.Panel12.TabIndex = 13
        '
        'Panel13
        '
        Me.Panel13.AutoSize = True
        Me.Panel13.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel13.Location = New System.Drawing.Point(376, 110)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(0, 0)
        Me.Panel13.TabIndex = 12
        '
        'Panel14
        '
        Me.Panel14.AutoSize = True
        Me.Panel14.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel14.Location = New System.Drawing.Point(376, 85)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(0, 0)
        Me.Panel14.TabIndex = 11
        '
        'Panel15
        '
        Me.Panel15.AutoSize = True
        Me.Panel15.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel15.Location = New System.Drawing.Point(376, 35)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(0, 0)
        Me.Panel15.TabIndex = 10
        '
        'Panel11
        '
        Me.Panel11.AutoSize = True
        Me.Panel11.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel11.Location = New System.Drawing.Point(260, 60)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(0, 0)
        Me.Panel11.TabIndex = 9
        '
        'Panel10
        '
        Me.Panel10.AutoSize = True
        Me.Panel10.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel10.Location = New System.Drawing.Point(261, 110)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(0, 0)
        Me.Panel10.TabIndex = 8
        '
        'Panel22
        '
        Me.Panel22.AutoSize = True
        Me.Panel22.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel22.Controls.Add(Me.Label6)
        Me.Panel22.Controls.Add(Me.myNumericUpDown_Statistics)
        Me.Panel22.Controls.Add(Me.myNumericUpDownTextBox_Statistics)
        Me.Panel22.Controls.Add(Me.Label7)
        Me.Panel22.Location = New System.Drawing.Point(10, 92)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(221, 28)
        Me.Panel22.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(192, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "min."
        '
        'myNumericUpDown_Statistics
        '
        Me.myNumericUpDown_Statistics.BackgroundImage = My.Resources.Resources.Night_NumericUpDownButton
        Me.myNumericUpDown_Statistics.Location = New System.Drawing.Point(169, 4)
        Me.myNumericUpDown_Statistics.Name = "myNumericUpDown_Statistics"
        Me.myNumericUpDown_Statistics.Size = New System.Drawing.Size(21, 21)
        Me.myNumericUpDown_Statistics.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myNumericUpDown_Statistics.TabIndex = 6
        Me.myNumericUpDown_Statistics.TabStop = False
        '
        'myNumericUpDownTextBox_Statistics
        '
        Me.myNumericUpDownTextBox_Statistics.BackColor = System.Drawing.SystemColors.Window
        Me.myNumericUpDownTextBox_Statistics.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myNumericUpDownTextBox_Statistics.Location = New System.Drawing.Point(131, 5)
        Me.myNumericUpDownTextBox_Statistics.Name = "myNumericUpDownTextBox_Statistics"
        Me.myNumericUpDownTextBox_Statistics.ReadOnly = True
        Me.myNumericUpDownTextBox_Statistics.Size = New System.Drawing.Size(35, 20)
        Me.myNumericUpDownTextBox_Statistics.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(5, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(123, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Statistics performed over"
        '
        'Panel3
        '
        Me.Panel3.AutoSize = True
        Me.Panel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel3.Controls.Add(Me.myCheckBoxLabel_Minimized)
        Me.Panel3.Controls.Add(Me.myCheckBox_Minimized)
        Me.Panel3.Location = New System.Drawing.Point(10, 35)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(106, 23)
        Me.Panel3.TabIndex = 5
        '
        'myCheckBoxLabel_Minimized
        '
        Me.myCheckBoxLabel_Minimized.AutoSize = True
        Me.myCheckBoxLabel_Minimized.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myCheckBoxLabel_Minimized.ForeColor = System.Drawing.Color.White
        Me.myCheckBoxLabel_Minimized.Location = New System.Drawing.Point(24, 5)
        Me.myCheckBoxLabel_Minimized.Name = "myCheckBoxLabel_Minimized"
        Me.myCheckBoxLabel_Minimized.Size = New System.Drawing.Size(79, 14)
        Me.myCheckBoxLabel_Minimized.TabIndex = 4
        Me.myCheckBoxLabel_Minimized.Text = "Start minimized"
        '
        'myCheckBox_Minimized
        '
        Me.myCheckBox_Minimized.BackgroundImage = My.Resources.Resources.Night_Checkbox
        Me.myCheckBox_Minimized.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.myCheckBox_Minimized.Location = New System.Drawing.Point(3, 3)
        Me.myCheckBox_Minimized.Name = "myCheckBox_Minimized"
        Me.myCheckBox_Minimized.Size = New System.Drawing.Size(17, 17)
        Me.myCheckBox_Minimized.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myCheckBox_Minimized.TabIndex = 3
        Me.myCheckBox_Minimized.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.AutoSize = True
        Me.Panel9.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel9.Location = New System.Drawing.Point(260, 85)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(0, 0)
        Me.Panel9.TabIndex = 7
        '
        'Panel5
        '
        Me.Panel5.AutoSize = True
        Me.Panel5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel5.Location = New System.Drawing.Point(260, 10)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(0, 0)
        Me.Panel5.TabIndex = 6
        '
        'Panel7
        '
        Me.Panel7.AutoSize = True
        Me.Panel7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel7.Controls.Add(Me.myCheckBoxLabel_EnableLED)
        Me.Panel7.Controls.Add(Me.myCheckBox_EnableLED)
        Me.Panel7.Location = New System.Drawing.Point(10, 151)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(109, 23)
        Me.Panel7.TabIndex = 6
        '
        'myCheckBoxLabel_EnableLED
        '
        Me.myCheckBoxLabel_EnableLED.AutoSize = True
        Me.myCheckBoxLabel_EnableLED.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myCheckBoxLabel_EnableLED.ForeColor = System.Drawing.Color.White
        Me.myCheckBoxLabel_EnableLED.Location = New System.Drawing.Point(24, 5)
        Me.myCheckBoxLabel_EnableLED.Name = "myCheckBoxLabel_EnableLED"
        Me.myCheckBoxLabel_EnableLED.Size = New System.Drawing.Size(82, 14)
        Me.myCheckBoxLabel_EnableLED.TabIndex = 4
        Me.myCheckBoxLabel_EnableLED.Text = "Disable Lighting"
        '
        'myCheckBox_EnableLED
        '
        Me.myCheckBox_EnableLED.BackgroundImage = My.Resources.Resources.Night_Checkbox
        Me.myCheckBox_EnableLED.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.myCheckBox_EnableLED.Location = New System.Drawing.Point(3, 3)
        Me.myCheckBox_EnableLED.Name = "myCheckBox_EnableLED"
        Me.myCheckBox_EnableLED.Size = New System.Drawing.Size(17, 17)
        Me.myCheckBox_EnableLED.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myCheckBox_EnableLED.TabIndex = 3
        Me.myCheckBox_EnableLED.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.AutoSize = True
        Me.Panel6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel6.Controls.Add(Me.Label30)
        Me.Panel6.Controls.Add(Me.myNumericUpDown_LogInterval)
        Me.Panel6.Controls.Add(Me.myNumericUpDownTextBox_LogInterval)
        Me.Panel6.Controls.Add(Me.myCheckBoxLabel_EnableLog)
        Me.Panel6.Controls.Add(Me.myCheckBox_EnableLog)
        Me.Panel6.Location = New System.Drawing.Point(10, 60)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(205, 26)
        Me.Panel6.TabIndex = 6
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label30.Location = New System.Drawing.Point(175, 5)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(27, 13)
        Me.Label30.TabIndex = 9
        Me.Label30.Text = "sec."
        '
        'myNumericUpDown_LogInterval
        '
        Me.myNumericUpDown_LogInterval.BackgroundImage = My.Resources.Resources.Night_NumericUpDownButton
        Me.myNumericUpDown_LogInterval.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.myNumericUpDown_LogInterval.Location = New System.Drawing.Point(152, 2)
        Me.myNumericUpDown_LogInterval.Name = "myNumericUpDown_LogInterval"
        Me.myNumericUpDown_LogInterval.Size = New System.Drawing.Size(21, 21)
        Me.myNumericUpDown_LogInterval.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myNumericUpDown_LogInterval.TabIndex = 6
        Me.myNumericUpDown_LogInterval.TabStop = False
        '
        'myNumericUpDownTextBox_LogInterval
        '
        Me.myNumericUpDownTextBox_LogInterval.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.myNumericUpDownTextBox_LogInterval.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myNumericUpDownTextBox_LogInterval.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.myNumericUpDownTextBox_LogInterval.Location = New System.Drawing.Point(113, 2)
        Me.myNumericUpDownTextBox_LogInterval.Name = "myNumericUpDownTextBox_LogInterval"
        Me.myNumericUpDownTextBox_LogInterval.ReadOnly = True
        Me.myNumericUpDownTextBox_LogInterval.Size = New System.Drawing.Size(33, 20)
        Me.myNumericUpDownTextBox_LogInterval.TabIndex = 5
        '
        'myCheckBoxLabel_EnableLog
        '
        Me.myCheckBoxLabel_EnableLog.AutoSize = True
        Me.myCheckBoxLabel_EnableLog.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myCheckBoxLabel_EnableLog.ForeColor = System.Drawing.Color.White
        Me.myCheckBoxLabel_EnableLog.Location = New System.Drawing.Point(24, 5)
        Me.myCheckBoxLabel_EnableLog.Name = "myCheckBoxLabel_EnableLog"
        Me.myCheckBoxLabel_EnableLog.Size = New System.Drawing.Size(87, 14)
        Me.myCheckBoxLabel_EnableLog.TabIndex = 4
        Me.myCheckBoxLabel_EnableLog.Text = "Enable log every"
        '
        'myCheckBox_EnableLog
        '
        Me.myCheckBox_EnableLog.BackgroundImage = My.Resources.Resources.Night_Checkbox
        Me.myCheckBox_EnableLog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.myCheckBox_EnableLog.Location = New System.Drawing.Point(3, 3)
        Me.myCheckBox_EnableLog.Name = "myCheckBox_EnableLog"
        Me.myCheckBox_EnableLog.Size = New System.Drawing.Size(17, 17)
        Me.myCheckBox_EnableLog.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myCheckBox_EnableLog.TabIndex = 3
        Me.myCheckBox_EnableLog.TabStop = False
        '
        'Panel8
        '
        Me.Panel8.AutoSize = True
        Me.Panel8.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel8.Controls.Add(Me.myCheckBoxLabel_Startup)
        Me.Panel8.Controls.Add(Me.myCheckBox_Startup)
        Me.Panel8.Location = New System.Drawing.Point(118, 35)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(109, 23)
        Me.Panel8.TabIndex = 6
        '
        'myCheckBoxLabel_Startup
        '
        Me.myCheckBoxLabel_Startup.AutoSize = True
        Me.myCheckBoxLabel_Startup.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myCheckBoxLabel_Startup.ForeColor = System.Drawing.Color.White
        Me.myCheckBoxLabel_Startup.Location = New System.Drawing.Point(24, 5)
        Me.myCheckBoxLabel_Startup.Name = "myCheckBoxLabel_Startup"
        Me.myCheckBoxLabel_Startup.Size = New System.Drawing.Size(82, 14)
        Me.myCheckBoxLabel_Startup.TabIndex = 4
        Me.myCheckBoxLabel_Startup.Text = "Run on start-up"
        '
        'myCheckBox_Startup
        '
        Me.myCheckBox_Startup.BackgroundImage = My.Resources.Resources.Night_Checkbox
        Me.myCheckBox_Startup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.myCheckBox_Startup.Location = New System.Drawing.Point(3, 3)
        Me.myCheckBox_Startup.Name = "myCheckBox_Startup"
        Me.myCheckBox_Startup.Size = New System.Drawing.Size(17, 17)
        Me.myCheckBox_Startup.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myCheckBox_Startup.TabIndex = 3
        Me.myCheckBox_Startup.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.AutoSize = True
        Me.Panel4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel4.Location = New System.Drawing.Point(260, 35)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(0, 0)
        Me.Panel4.TabIndex = 6
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel2.Controls.Add(Me.myCheckBoxLabel_Fahrenheit)
        Me.Panel2.Controls.Add(Me.myCheckBox_Fahrenheit)
        Me.Panel2.Location = New System.Drawing.Point(10, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(134, 23)
        Me.Panel2.TabIndex = 4
        '
        'myCheckBoxLabel_Fahrenheit
        '
        Me.myCheckBoxLabel_Fahrenheit.AutoSize = True
        Me.myCheckBoxLabel_Fahrenheit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myCheckBoxLabel_Fahrenheit.ForeColor = System.Drawing.Color.White
        Me.myCheckBoxLabel_Fahrenheit.Location = New System.Drawing.Point(24, 5)
        Me.myCheckBoxLabel_Fahrenheit.Name = "myCheckBoxLabel_Fahrenheit"
        Me.myCheckBoxLabel_Fahrenheit.Size = New System.Drawing.Size(107, 14)
        Me.myCheckBoxLabel_Fahrenheit.TabIndex = 4
        Me.myCheckBoxLabel_Fahrenheit.Text = "Display in Fahrenheit"
        '
        'myCheckBox_Fahrenheit
        '
        Me.myCheckBox_Fahrenheit.BackgroundImage = My.Resources.Resources.Night_Checkbox
        Me.myCheckBox_Fahrenheit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.myCheckBox_Fahrenheit.Location = New System.Drawing.Point(3, 3)
        Me.myCheckBox_Fahrenheit.Name = "myCheckBox_Fahrenheit"
        Me.myCheckBox_Fahrenheit.Size = New System.Drawing.Size(17, 17)
        Me.myCheckBox_Fahrenheit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myCheckBox_Fahrenheit.TabIndex = 3
        Me.myCheckBox_Fahrenheit.TabStop = False
        '
        'myCheckBoxLabel_EnableLEDNotify
        '
        Me.myCheckBoxLabel_EnableLEDNotify.AutoSize = True
        Me.myCheckBoxLabel_EnableLEDNotify.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myCheckBoxLabel_EnableLEDNotify.ForeColor = System.Drawing.Color.White
        Me.myCheckBoxLabel_EnableLEDNotify.Location = New System.Drawing.Point(24, 5)
        Me.myCheckBoxLabel_EnableLEDNotify.Name = "myCheckBoxLabel_EnableLEDNotify"
        Me.myCheckBoxLabel_EnableLEDNotify.Size = New System.Drawing.Size(147, 14)
        Me.myCheckBoxLabel_EnableLEDNotify.TabIndex = 4
        Me.myCheckBoxLabel_EnableLEDNotify.Text = "Enable LED Alarm notification"
        '
        'myCheckBox_EnableLEDNotify
        '
        Me.myCheckBox_EnableLEDNotify.BackgroundImage = My.Resources.Resources.Night_Checkbox
        Me.myCheckBox_EnableLEDNotify.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.myCheckBox_EnableLEDNotify.Location = New System.Drawing.Point(3, 3)
        Me.myCheckBox_EnableLEDNotify.Name = "myCheckBox_EnableLEDNotify"
        Me.myCheckBox_EnableLEDNotify.Size = New System.Drawing.Size(17, 17)
        Me.myCheckBox_EnableLEDNotify.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myCheckBox_EnableLEDNotify.TabIndex = 3
        Me.myCheckBox_EnableLEDNotify.TabStop = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(134, 8)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(15, 13)
        Me.Label33.TabIndex = 7
        Me.Label33.Text = "%"
        '
        'myNumericUpDown_LCDContrast
        '
        Me.myNumericUpDown_LCDContrast.BackgroundImage = My.Resources.Resources.Night_NumericUpDownButton
        Me.myNumericUpDown_LCDContrast.Location = New System.Drawing.Point(112, 4)
        Me.myNumericUpDown_LCDContrast.Name = "myNumericUpDown_LCDContrast"
    End Sub

End Class
