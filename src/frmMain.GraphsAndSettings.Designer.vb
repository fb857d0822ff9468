Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeGraphsAndSettings()
        Dim val1 As New Dundas.Gauges.WinControl.NumericIndicator
        Dim val2 As New Dundas.Gauges.WinControl.NumericIndicator
        Dim val3 As New Dundas.Gauges.WinControl.NumericIndicator
        Dim val4 As New Dundas.Gauges.WinControl.NumericIndicator
        Dim val5 As New Dundas.Gauges.WinControl.NumericIndicator
        Dim val6 As New Dundas.Gauges.WinControl.InputValue
        Dim val7 As New Dundas.Gauges.WinControl.CalculatedValueAverage
        Dim val8 As New Dundas.Gauges.WinControl.CalculatedValueMin
        Dim val9 As New Dundas.Gauges.WinControl.CalculatedValueMax
        Dim val10 As New Dundas.Gauges.WinControl.LinearGauge
        Dim val11 As New Dundas.Gauges.WinControl.LinearRange
        Dim val12 As New Dundas.Gauges.WinControl.LinearRange
        Dim val13 As New Dundas.Gauges.WinControl.NumericIndicator
        Dim val14 As New Dundas.Gauges.WinControl.NumericIndicator
        Dim val15 As New Dundas.Gauges.WinControl.NumericIndicator
        Dim val16 As New Dundas.Gauges.WinControl.NumericIndicator
        Dim val17 As New Dundas.Gauges.WinControl.NumericIndicator
        Dim val18 As New Dundas.Gauges.WinControl.InputValue
        Dim val19 As New Dundas.Gauges.WinControl.CalculatedValueAverage
        Dim val20 As New Dundas.Gauges.WinControl.CalculatedValueMin
        Dim val21 As New Dundas.Gauges.WinControl.CalculatedValueMax
        Dim val22 As New Dundas.Gauges.WinControl.CalculatedValueLinear
        Dim val23 As New Dundas.Charting.WinControl.ChartArea
        Dim val24 As New Dundas.Charting.WinControl.Legend
        Dim val25 As New Dundas.Charting.WinControl.Series
        Dim val26 As New Dundas.Charting.WinControl.Title
        Dim val27 As New Dundas.Charting.WinControl.ChartArea
        Dim val28 As New Dundas.Charting.WinControl.Legend
        Dim val29 As New Dundas.Charting.WinControl.Series
        Dim val30 As New Dundas.Charting.WinControl.Title
        '
        'TempGauge2.NumericIndicators
        '
        val1.BackColor = System.Drawing.Color.Transparent
        val1.BackGradientEndColor = System.Drawing.Color.Transparent
        val1.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        val1.BorderColor = System.Drawing.Color.Transparent
        val1.BorderWidth = 0
        val1.DecimalColor = System.Drawing.Color.Orange
        val1.Decimals = 0
        val1.DigitColor = System.Drawing.Color.Orange
        val1.Digits = 4
        val1.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), _
                    Integer), CType(CType(0, Byte), Integer))
        val1.Location.X = 48.0!
        val1.Location.Y = 20.0!
        val1.Name = "Current"
        val1.Parent = ""
        val1.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        val1.Size.Height = 35.0!
        val1.Size.Width = 50.0!
        val1.ValueSource = "Default"
        val2.BackColor = System.Drawing.Color.Transparent
        val2.BackGradientEndColor = System.Drawing.Color.Transparent
        val2.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        val2.BorderColor = System.Drawing.Color.Transparent
        val2.BorderWidth = 0
        val2.DecimalColor = System.Drawing.Color.Orange
        val2.DigitColor = System.Drawing.Color.Orange
        val2.Digits = 10
        val2.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), _
                    Integer), CType(CType(0, Byte), Integer))
        val2.Location.X = 1.999999!
        val2.Location.Y = 19.99999!
        val2.Name = "Min"
        val2.Parent = ""
        val2.ShowDecimalPoint = True
        val2.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        val2.Size.Height = 25.0!
        val2.Size.Width = 45.0!
        val2.ValueSource = "Default.Min"
        val3.BackColor = System.Drawing.Color.Transparent
        val3.BackGradientEndColor = System.Drawing.Color.Transparent
        val3.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        val3.BorderColor = System.Drawing.Color.Transparent
        val3.BorderWidth = 0
        val3.DecimalColor = System.Drawing.Color.Orange
        val3.DigitColor = System.Drawing.Color.Orange
        val3.Digits = 10
        val3.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), _
                    Integer), CType(CType(0, Byte), Integer))
        val3.Location.X = 1.999999!
        val3.Location.Y = 40.74073!
        val3.Name = "Max"
        val3.Parent = ""
        val3.ShowDecimalPoint = True
        val3.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        val3.Size.Height = 25.0!
        val3.Size.Width = 45.0!
        val3.ValueSource = "Default.Max"
        val4.BackColor = System.Drawing.Color.Transparent
        val4.BackGradientEndColor = System.Drawing.Color.Transparent
        val4.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        val4.BorderColor = System.Drawing.Color.Transparent
        val4.BorderWidth = 0
        val4.DecimalColor = System.Drawing.Color.Orange
        val4.DigitColor = System.Drawing.Color.Orange
        val4.Digits = 20
        val4.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), _
                    Integer), CType(CType(0, Byte), Integer))
        val4.Location.X = 5.0!
        val4.Location.Y = 5.0!
        val4.Name = "Caption"
        val4.Parent = ""
        val4.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        val4.Size.Height = 15.0!
        val4.Size.Width = 90.0!
        val5.BackColor = System.Drawing.Color.Transparent
        val5.BackGradientEndColor = System.Drawing.Color.Transparent
        val5.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        val5.BorderColor = System.Drawing.Color.Transparent
        val5.BorderWidth = 0
        val5.Digits = 10
        val5.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), _
                    Integer), CType(CType(0, Byte), Integer))
        val5.Location.X = 1.999999!
        val5.Location.Y = 59.99998!
        val5.Name = "Average"
        val5.Parent = ""
        val5.ShowDecimalPoint = True
        val5.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        val5.Size.Height = 25.0!
        val5.Size.Width = 45.0!
        val5.ValueSource = "Default.Average"
        Me.TempGauge2.NumericIndicators.Add(val1)
        Me.TempGauge2.NumericIndicators.Add(val2)
        Me.TempGauge2.NumericIndicators.Add(val3)
        Me.TempGauge2.NumericIndicators.Add(val4)
        Me.TempGauge2.NumericIndicators.Add(val5)
        Me.TempGauge2.Size = New System.Drawing.Size(225, 120)
        Me.TempGauge2.TabIndex = 12
        '
        'TempGauge2.Values
        '
        val7.BaseValueName = "Default"
        val7.Name = "Average"
        val8.BaseValueName = "Default"
        val8.Name = "Min"
        val9.BaseValueName = "Default"
        val9.Name = "Max"
        val6.CalculatedValues.Add(val7)
        val6.CalculatedValues.Add(val8)
        val6.CalculatedValues.Add(val9)
        val6.HistoryDepth = CType(3600, Long)
        val6.Name = "Default"
        Me.TempGauge2.Values.Add(val6)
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
        val10.BackFrame.BorderColor = System.Drawing.Color.Transparent
        val10.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        val10.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        val10.BackFrame.FrameWidth = 0.0!
        val10.Location.X = 2.0!
        val10.Location.Y = 70.0!
        val10.Name = "Default"
        val11.DistanceFromScale = 0.0!
        val11.EndValue = 10.0R
        val11.EndWidth = 15.0!
        val11.FillColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        val11.Name = "Positive"
        val11.Placement = Dundas.Gauges.WinControl.Placement.Outside
        val11.StartValue = 0.0R
        val11.StartWidth = 15.0!
        val12.DistanceFromScale = 0.0!
        val12.EndValue = 0.0R
        val12.FillColor = System.Drawing.Color.Blue
        val12.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        val12.Name = "Negative"
        val12.Placement = Dundas.Gauges.WinControl.Placement.Outside
        val12.StartValue = -10.0R
        val10.Ranges.Add(val11)
        val10.Ranges.Add(val12)
        val10.Size.Height = 30.0!
        val10.Size.Width = 96.0!
        Me.TempGauge1.LinearGauges.Add(val10)
        Me.TempGauge1.Location = New System.Drawing.Point(4, 5)
        Me.TempGauge1.Name = "TempGauge1"
        '
        'TempGauge1.NumericIndicators
        '
        val13.BackColor = System.Drawing.Color.Transparent
        val13.BackGradientEndColor = System.Drawing.Color.Transparent
        val13.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        val13.BorderColor = System.Drawing.Color.Transparent
        val13.BorderWidth = 0
        val13.DecimalColor = System.Drawing.Color.Orange
        val13.DigitColor = System.Drawing.Color.Orange
        val13.Digits = 4
        val13.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), _
                    Integer), CType(CType(0, Byte), Integer))
        val13.Location.X = 48.0!
        val13.Location.Y = 20.0!
        val13.Name = "Current"
        val13.Parent = ""
        val13.ShowDecimalPoint = True
        val13.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        val13.Size.Height = 35.0!
        val13.Size.Width = 50.0!
        val13.ValueSource = "Default"
        val14.BackColor = System.Drawing.Color.Transparent
        val14.BackGradientEndColor = System.Drawing.Color.Transparent
        val14.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        val14.BorderColor = System.Drawing.Color.Transparent
        val14.BorderWidth = 0
        val14.DecimalColor = System.Drawing.Color.Orange
        val14.DigitColor = System.Drawing.Color.Orange
        val14.Digits = 10
        val14.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), _
                    Integer), CType(CType(0, Byte), Integer))
        val14.Location.X = 1.999999!
        val14.Location.Y = 19.99999!
        val14.Name = "Min"
        val14.Parent = ""
        val14.ShowDecimalPoint = True
        val14.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        val14.Size.Height = 25.0!
        val14.Size.Width = 45.0!
        val14.ValueSource = "Default.Min"
        val15.BackColor = System.Drawing.Color.Transparent
        val15.BackGradientEndColor = System.Drawing.Color.Transparent
        val15.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        val15.BorderColor = System.Drawing.Color.Transparent
        val15.BorderWidth = 0
        val15.DecimalColor = System.Drawing.Color.Orange
        val15.DigitColor = System.Drawing.Color.Orange
        val15.Digits = 10
        val15.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), _
                    Integer), CType(CType(0, Byte), Integer))
        val15.Location.X = 1.999999!
        val15.Location.Y = 40.74073!
        val15.Name = "Max"
        val15.Parent = ""
        val15.ShowDecimalPoint = True
        val15.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        val15.Size.Height = 25.0!
        val15.Size.Width = 45.0!
        val15.ValueSource = "Default.Max"
        val16.BackColor = System.Drawing.Color.Transparent
        val16.BackGradientEndColor = System.Drawing.Color.Transparent
        val16.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        val16.BorderColor = System.Drawing.Color.Transparent
        val16.BorderWidth = 0
        val16.DecimalColor = System.Drawing.Color.Orange
        val16.DigitColor = System.Drawing.Color.Orange
        val16.Digits = 20
        val16.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), _
                    Integer), CType(CType(0, Byte), Integer))
        val16.Location.X = 5.392156!
        val16.Location.Y = 4.259259!
        val16.Name = "Caption"
        val16.Parent = ""
        val16.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        val16.Size.Height = 15.0!
        val16.Size.Width = 90.0!
        val17.BackColor = System.Drawing.Color.Transparent
        val17.BackGradientEndColor = System.Drawing.Color.Transparent
        val17.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        val17.BorderColor = System.Drawing.Color.Transparent
        val17.BorderWidth = 0
        val17.Digits = 10
        val17.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), _
                    Integer), CType(CType(0, Byte), Integer))
        val17.Location.X = 1.999999!
        val17.Location.Y = 59.99998!
        val17.Name = "Average"
        val17.Parent = ""
        val17.ShowDecimalPoint = True
        val17.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        val17.Size.Height = 25.0!
        val17.Size.Width = 45.0!
        val17.ValueSource = "Default.Average"
        Me.TempGauge1.NumericIndicators.Add(val13)
        Me.TempGauge1.NumericIndicators.Add(val14)
        Me.TempGauge1.NumericIndicators.Add(val15)
        Me.TempGauge1.NumericIndicators.Add(val16)
        Me.TempGauge1.NumericIndicators.Add(val17)
        Me.TempGauge1.Size = New System.Drawing.Size(225, 120)
        Me.TempGauge1.TabIndex = 11
        '
        'TempGauge1.Values
        '
        val19.BaseValueName = "Default"
        val19.Name = "Average"
        val20.BaseValueName = "Default"
        val20.Name = "Min"
        val21.BaseValueName = "Default"
        val21.Name = "Max"
        val22.Adder = 32.0R
        val22.BaseValueName = "Default"
        val22.Multiplier = 18.0R
        val22.Name = "Linear4"
        val18.CalculatedValues.Add(val19)
        val18.CalculatedValues.Add(val20)
        val18.CalculatedValues.Add(val21)
        val18.CalculatedValues.Add(val22)
        val18.HistoryDepth = CType(3600, Long)
        val18.Name = "Default"
        Me.TempGauge1.Values.Add(val18)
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
        val23.AxisX.LabelStyle.Format = "T"
        val23.AxisY.LineColor = System.Drawing.Color.White
        val23.Name = "Default"
        Me.FanChart.ChartAreas.Add(val23)
        val24.Docking = Dundas.Charting.WinControl.LegendDocking.Top
        val24.DockToChartArea = "Default"
        val24.Enabled = False
        val24.Name = "Default"
        Me.FanChart.Legends.Add(val24)
        Me.FanChart.Location = New System.Drawing.Point(220, 4)
        Me.FanChart.Name = "FanChart"
        val25.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        val25.BorderWidth = 2
        val25.ChartType = "Spline"
        val25.Name = "Series1"
        val25.PaletteCustomColors = New System.Drawing.Color(-1) {}
        val25.ShadowOffset = 1
        val25.XValueType = Dundas.Charting.WinControl.ChartValueTypes.DateTime
        Me.FanChart.Series.Add(val25)
        Me.FanChart.Size = New System.Drawing.Size(220, 207)
        Me.FanChart.TabIndex = 14
        Me.FanChart.Text = "Chart1"
        val26.Color = System.Drawing.Color.White
        val26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        val26.Name = "Title1"
        val26.Text = "Temperature change"
        Me.FanChart.Titles.Add(val26)
        '
        'TempChart
        '
        Me.TempChart.BackColor = System.Drawing.Color.Transparent
        Me.TempChart.BorderLineColor = System.Drawing.Color.Empty
        Me.TempChart.BorderLineWidth = 0
        Me.TempChart.BorderSkin.FrameBackColor = System.Drawing.Color.Transparent
        Me.TempChart.BorderSkin.PageColor = System.Drawing.Color.AliceBlue
        val27.AxisX.LabelStyle.Format = "T"
        val27.AxisY.LineColor = System.Drawing.Color.White
        val27.Name = "Default"
        Me.TempChart.ChartAreas.Add(val27)
        val28.Docking = Dundas.Charting.WinControl.LegendDocking.Top
        val28.DockToChartArea = "Default"
        val28.Enabled = False
        val28.Name = "Default"
        Me.TempChart.Legends.Add(val28)
        Me.TempChart.Location = New System.Drawing.Point(8, 10)
        Me.TempChart.Name = "TempChart"
        val29.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        val29.BorderWidth = 2
        val29.ChartType = "Spline"
        val29.Name = "Series1"
        val29.PaletteCustomColors = New System.Drawing.Color(-1) {}
        val29.ShadowOffset = 1
        val29.XValueType = Dundas.Charting.WinControl.ChartValueTypes.DateTime
        Me.TempChart.Series.Add(val29)
        Me.TempChart.Size = New System.Drawing.Size(222, 208)
        Me.TempChart.TabIndex = 13
        Me.TempChart.Text = "Chart1"
        val30.Color = System.Drawing.Color.White
        val30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        val30.Name = "Title1"
        val30.Text = "Temperature change"
        Me.TempChart.Titles.Add(val30)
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
