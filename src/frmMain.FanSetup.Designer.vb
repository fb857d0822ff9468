Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeFanSetup()
        Dim LinearGauge1 As Dundas.Gauges.WinControl.LinearGauge = New Dundas.Gauges.WinControl.LinearGauge
        Dim LinearPointer1 As Dundas.Gauges.WinControl.LinearPointer = New Dundas.Gauges.WinControl.LinearPointer
        Dim LinearScale1 As Dundas.Gauges.WinControl.LinearScale = New Dundas.Gauges.WinControl.LinearScale
        Dim InputValue5 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge3 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim Knob1 As Dundas.Gauges.WinControl.Knob = New Dundas.Gauges.WinControl.Knob
        Dim CircularPointer1 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularRange2 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange
        Dim CircularScale2 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim GaugeLabel1 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel
        Dim GaugeLabel2 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel
        Dim GaugeLabel3 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel
        Dim InputValue8 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        TextBox_FanName.Size = New System.Drawing.Size(135, 20)
        TextBox_FanName.TabIndex = 2
        Label8.AutoSize = True
        Label8.BackColor = System.Drawing.Color.Transparent
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.ForeColor = System.Drawing.Color.White
        Label8.Location = New System.Drawing.Point(24, 5)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(48, 13)
        Label8.TabIndex = 4
        Label8.Text = "Fan OFF"
        myCheckBox_FanOFF.BackgroundImage = My.Resources.Resources.Night_Checkbox
        myCheckBox_FanOFF.Location = New System.Drawing.Point(3, 3)
        myCheckBox_FanOFF.Name = "myCheckBox_FanOFF"
        myCheckBox_FanOFF.Size = New System.Drawing.Size(17, 17)
        myCheckBox_FanOFF.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        myCheckBox_FanOFF.TabIndex = 3
        myCheckBox_FanOFF.TabStop = False
        Slider_FanSpeed.BackFrame.BackColor = System.Drawing.Color.Transparent
        Slider_FanSpeed.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Slider_FanSpeed.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Slider_FanSpeed.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Slider_FanSpeed.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Slider_FanSpeed.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Slider_FanSpeed.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Slider_FanSpeed.BackFrame.FrameWidth = 0.0!
        Slider_FanSpeed.InternalBackgroundPaint = False
        LinearGauge1.BackFrame.BackColor = System.Drawing.Color.Transparent
        LinearGauge1.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        LinearGauge1.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        LinearGauge1.BackFrame.FrameColor = System.Drawing.Color.Silver
        LinearGauge1.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        LinearGauge1.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        LinearGauge1.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        LinearGauge1.BackFrame.FrameWidth = 0.0!
        LinearGauge1.Location.X = 0.0!
        LinearGauge1.Location.Y = 0.0!
        LinearGauge1.Name = "Default"
        LinearGauge1.Orientation = Dundas.Gauges.WinControl.GaugeOrientation.Auto
        LinearPointer1.BorderWidth = 0
        LinearPointer1.DistanceFromScale = 5.0!
        LinearPointer1.FillColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        LinearPointer1.FillGradientEndColor = System.Drawing.Color.WhiteSmoke
        LinearPointer1.Interactive = True
        LinearPointer1.MarkerLength = 30.0!
        LinearPointer1.MarkerStyle = Dundas.Gauges.WinControl.MarkerStyle.Wedge
        LinearPointer1.Name = "Default"
        LinearPointer1.ShadowOffset = 0.0!
        LinearPointer1.SnappingEnabled = True
        LinearPointer1.SnappingInterval = 1.0R
        LinearPointer1.ThermometerBackColor = System.Drawing.Color.Empty
        LinearPointer1.ThermometerBackGradientEndColor = System.Drawing.Color.Empty
        LinearPointer1.Width = 15.0!
        LinearGauge1.Pointers.Add(LinearPointer1)
        LinearScale1.BorderColor = System.Drawing.Color.White
        LinearScale1.EndMargin = 5.0!
        LinearScale1.FillColor = System.Drawing.Color.White
        LinearScale1.Interval = 10.0R
        LinearScale1.LabelStyle.DistanceFromScale = 0.0!
        LinearScale1.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        LinearScale1.LabelStyle.FontUnit = Dundas.Gauges.WinControl.FontUnit.Default
        LinearScale1.LabelStyle.TextColor = System.Drawing.Color.White
        LinearScale1.MajorTickMark.BorderWidth = 0
        LinearScale1.MajorTickMark.FillColor = System.Drawing.Color.White
        LinearScale1.MajorTickMark.Placement = Dundas.Gauges.WinControl.Placement.Inside
        LinearScale1.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.None
        LinearScale1.MajorTickMark.Width = 2.0!
        LinearScale1.MinorTickMark.BorderWidth = 0
        LinearScale1.MinorTickMark.DistanceFromScale = 5.0!
        LinearScale1.MinorTickMark.FillColor = System.Drawing.Color.White
        LinearScale1.MinorTickMark.Length = 10.0!
        LinearScale1.MinorTickMark.Width = 1.5!
        LinearScale1.Name = "Default"
        LinearScale1.ShadowOffset = 0.0!
        LinearScale1.StartMargin = 5.0!
        LinearScale1.Width = 0.0!
        LinearGauge1.Scales.Add(LinearScale1)
        LinearGauge1.Size.Height = 100.0!
        LinearGauge1.Size.Width = 100.0!
        Slider_FanSpeed.LinearGauges.Add(LinearGauge1)
        Slider_FanSpeed.Location = New System.Drawing.Point(495, 397)
        Slider_FanSpeed.Name = "Slider_FanSpeed"
        Slider_FanSpeed.Size = New System.Drawing.Size(224, 40)
        Slider_FanSpeed.TabIndex = 38
        InputValue5.Name = "Default"
        Slider_FanSpeed.Values.Add(InputValue5)
        ModeKnob.AutoLayout = False
        ModeKnob.BackColor = System.Drawing.Color.Transparent
        ModeKnob.BackFrame.BackColor = System.Drawing.Color.Transparent
        ModeKnob.BackFrame.BackGradientEndColor = System.Drawing.Color.Transparent
        ModeKnob.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        ModeKnob.BackFrame.BorderColor = System.Drawing.Color.Transparent
        ModeKnob.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        ModeKnob.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        ModeKnob.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        ModeKnob.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        ModeKnob.BackFrame.FrameWidth = 0.0!
        CircularGauge3.BackFrame.BackColor = System.Drawing.Color.Transparent
        CircularGauge3.BackFrame.BackGradientEndColor = System.Drawing.Color.Transparent
        CircularGauge3.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge3.BackFrame.BorderColor = System.Drawing.Color.Transparent
        CircularGauge3.BackFrame.FrameColor = System.Drawing.Color.Transparent
        CircularGauge3.BackFrame.FrameGradientEndColor = System.Drawing.Color.Transparent
        CircularGauge3.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge3.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CircularN4
        CircularGauge3.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge3.BackFrame.FrameWidth = 0.0!
        Knob1.BorderColor = System.Drawing.Color.DimGray
        Knob1.CapFillColor = System.Drawing.Color.DimGray
        Knob1.CapFillGradientEndColor = System.Drawing.Color.Black
        Knob1.CapFillGradientType = Dundas.Gauges.WinControl.GradientType.Center
        Knob1.CapShadowOffset = 1.0!
        Knob1.CapWidth = 70.0!
        Knob1.FillColor = System.Drawing.Color.DimGray
        Knob1.FillGradientEndColor = System.Drawing.Color.Silver
        Knob1.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        Knob1.MarkerFillColor = System.Drawing.Color.White
        Knob1.MarkerFillGradientType = Dundas.Gauges.WinControl.GradientType.None
        Knob1.MarkerLength = 10.0!
        Knob1.MarkerPosition = 40.0!
        Knob1.MarkerStyle = Dundas.Gauges.WinControl.MarkerStyle.Circle
        Knob1.Name = "Default"
        Knob1.ShadowOffset = 0.0!
        Knob1.SnappingEnabled = True
        Knob1.SnappingInterval = 1.0R
        Knob1.Value = 1.0R
        Knob1.ValueSource = "Default"
        Knob1.Width = 85.0!
        CircularGauge3.Knobs.Add(Knob1)
        CircularGauge3.Location.X = 50.0!
        CircularGauge3.Location.Y = 25.0!
        CircularGauge3.Name = "Default"
        CircularGauge3.PivotPoint.X = 70.0!
        CircularGauge3.PivotPoint.Y = 50.0!
        CircularPointer1.BorderWidth = 0
        CircularPointer1.DistanceFromScale = 25.0!
        CircularPointer1.FillColor = System.Drawing.Color.Brown
        CircularPointer1.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer1.Interactive = True
        CircularPointer1.MarkerLength = 0.0!
        CircularPointer1.MarkerStyle = Dundas.Gauges.WinControl.MarkerStyle.None
        CircularPointer1.Name = "Default"
        CircularPointer1.Placement = Dundas.Gauges.WinControl.Placement.Inside
        CircularPointer1.SnappingEnabled = True
        CircularPointer1.SnappingInterval = 1.0R
        CircularPointer1.Type = Dundas.Gauges.WinControl.CircularPointerType.Marker
        CircularPointer1.Value = 1.0R
        CircularPointer1.ValueSource = "Default"
        CircularPointer1.Width = 0.0!
        CircularGauge3.Pointers.Add(CircularPointer1)
        CircularRange2.BorderColor = System.Drawing.Color.Gray
        CircularRange2.BorderWidth = 0
        CircularRange2.DistanceFromScale = 0.0!
        CircularRange2.EndValue = 80.0R
        CircularRange2.EndWidth = 10.0!
        CircularRange2.FillColor = System.Drawing.Color.White
        CircularRange2.FillGradientEndColor = System.Drawing.Color.DimGray
        CircularRange2.Name = "Range"
        CircularRange2.Placement = Dundas.Gauges.WinControl.Placement.Cross
        CircularRange2.StartValue = 0.0R
        CircularRange2.StartWidth = 10.0!
        CircularGauge3.Ranges.Add(CircularRange2)
        CircularScale2.BorderColor = System.Drawing.Color.White
        CircularScale2.FillColor = System.Drawing.Color.White
        CircularScale2.Interval = 1.0R
        CircularScale2.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!)
        CircularScale2.LabelStyle.Placement = Dundas.Gauges.WinControl.Placement.Cross
        CircularScale2.LabelStyle.TextColor = System.Drawing.Color.Transparent
        CircularScale2.MajorTickMark.BorderColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CircularScale2.MajorTickMark.FillColor = System.Drawing.Color.DimGray
        CircularScale2.MajorTickMark.Length = 20.0!
        CircularScale2.MajorTickMark.Placement = Dundas.Gauges.WinControl.Placement.Cross
        CircularScale2.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Triangle
        CircularScale2.MajorTickMark.Width = 2.0!
        CircularScale2.Maximum = 2.0R
        CircularScale2.MinorTickMark.Length = 15.0!
        CircularScale2.MinorTickMark.Placement = Dundas.Gauges.WinControl.Placement.Cross
        CircularScale2.MinorTickMark.Visible = False
        CircularScale2.MinorTickMark.Width = 1.0!
        CircularScale2.Name = "Default"
        CircularScale2.Radius = 35.0!
        CircularScale2.ShadowOffset = 0.0!
        CircularScale2.StartAngle = 45.0!
        CircularScale2.SweepAngle = 90.0!
        CircularScale2.Width = 0.0!
        CircularGauge3.Scales.Add(CircularScale2)
        CircularGauge3.Size.Height = 50.0!
        CircularGauge3.Size.Width = 50.0!
        ModeKnob.CircularGauges.Add(CircularGauge3)
        ModeKnob.InternalBackgroundPaint = False
        GaugeLabel1.Angle = 360.0!
        GaugeLabel1.BackColor = System.Drawing.Color.Empty
        GaugeLabel1.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        GaugeLabel1.Location.X = 3.388476!
        GaugeLabel1.Location.Y = 30.3125!
        GaugeLabel1.Name = "Performance"
        GaugeLabel1.Parent = ""
        GaugeLabel1.Size.Height = 12.0!
        GaugeLabel1.Size.Width = 66.0!
        GaugeLabel1.Text = ""
        GaugeLabel1.TextAlignment = System.Drawing.ContentAlignment.TopRight
        GaugeLabel1.TextColor = System.Drawing.Color.White
        GaugeLabel2.Angle = 360.0!
        GaugeLabel2.BackColor = System.Drawing.Color.Empty
        GaugeLabel2.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        GaugeLabel2.Location.X = 13.78697!
        GaugeLabel2.Location.Y = 44.09715!
        GaugeLabel2.Name = "Silent"
        GaugeLabel2.Parent = ""
        GaugeLabel2.Size.Height = 12.0!
        GaugeLabel2.Size.Width = 50.0!
        GaugeLabel2.Text = ""
        GaugeLabel2.TextAlignment = System.Drawing.ContentAlignment.TopRight
        GaugeLabel2.TextColor = System.Drawing.Color.White
        GaugeLabel3.Angle = 360.0!
        GaugeLabel3.BackColor = System.Drawing.Color.Empty
        GaugeLabel3.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        GaugeLabel3.Location.X = 18.42466!
        GaugeLabel3.Location.Y = 58.24736!
        GaugeLabel3.Name = "User"
        GaugeLabel3.Parent = ""
        GaugeLabel3.Size.Height = 12.0!
        GaugeLabel3.Size.Width = 50.0!
        GaugeLabel3.Text = ""
        GaugeLabel3.TextAlignment = System.Drawing.ContentAlignment.TopRight
        GaugeLabel3.TextColor = System.Drawing.Color.White
        ModeKnob.Labels.Add(GaugeLabel1)
        ModeKnob.Labels.Add(GaugeLabel2)
        ModeKnob.Labels.Add(GaugeLabel3)
        ModeKnob.Location = New System.Drawing.Point(318, -35)
        ModeKnob.Name = "ModeKnob"
        ModeKnob.Size = New System.Drawing.Size(150, 150)
        ModeKnob.TabIndex = 31
        InputValue8.Name = "Default"
        InputValue8.Value = 1.0R
        ModeKnob.Values.Add(InputValue8)
        helpButton.BackColor = System.Drawing.Color.Transparent
        helpButton.BackgroundImage = My.Resources.Resources.Night_HelpButton
        helpButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        helpButton.Location = New System.Drawing.Point(611, 1)
        helpButton.Name = "helpButton"
        helpButton.Size = New System.Drawing.Size(20, 16)
        helpButton.TabIndex = 33
        helpButton.TabStop = False
        Timer_LogEntry.Interval = 500
        OpenFileDialog.FileName = "OpenFileDialog1"
        TimerButton.Interval = 150
        Label11.AutoSize = True
        Label11.BackColor = System.Drawing.Color.Transparent
        Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.ForeColor = System.Drawing.Color.White
        Label11.Location = New System.Drawing.Point(5, 7)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(10, 13)
        Label11.TabIndex = 4
        Label11.Text = "I"
        myNumericUpDownTextBox_I.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        myNumericUpDownTextBox_I.Location = New System.Drawing.Point(23, 3)
        myNumericUpDownTextBox_I.Name = "myNumericUpDownTextBox_I"
        myNumericUpDownTextBox_I.Size = New System.Drawing.Size(35, 20)
        myNumericUpDownTextBox_I.TabIndex = 5
        myNumericUpDown_I.BackgroundImage = My.Resources.Resources.Night_NumericUpDownButton
        myNumericUpDown_I.Location = New System.Drawing.Point(62, 2)
        myNumericUpDown_I.Name = "myNumericUpDown_I"
        myNumericUpDown_I.Size = New System.Drawing.Size(21, 21)
        myNumericUpDown_I.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        myNumericUpDown_I.TabIndex = 6
        myNumericUpDown_I.TabStop = False
        Panel27.AutoSize = True
        Panel27.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Panel27.Controls.Add(myNumericUpDown_I)
        Panel27.Controls.Add(myNumericUpDownTextBox_I)
        Panel27.Controls.Add(Label11)
        Panel27.Location = New System.Drawing.Point(372, 471)
        Panel27.Name = "Panel27"
        Panel27.Size = New System.Drawing.Size(86, 26)
        Panel27.TabIndex = 9
        Label12.AutoSize = True
        Label12.BackColor = System.Drawing.Color.Transparent
        Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ForeColor = System.Drawing.Color.White
        Label12.Location = New System.Drawing.Point(5, 7)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(14, 13)
        Label12.TabIndex = 4
        Label12.Text = "P"
        myNumericUpDownTextBox_P.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        myNumericUpDownTextBox_P.Location = New System.Drawing.Point(24, 4)
        myNumericUpDownTextBox_P.Name = "myNumericUpDownTextBox_P"
        myNumericUpDownTextBox_P.Size = New System.Drawing.Size(35, 20)
        myNumericUpDownTextBox_P.TabIndex = 5
        myNumericUpDown_P.BackgroundImage = My.Resources.Resources.Night_NumericUpDownButton
        myNumericUpDown_P.Location = New System.Drawing.Point(63, 3)
        myNumericUpDown_P.Name = "myNumericUpDown_P"
        myNumericUpDown_P.Size = New System.Drawing.Size(21, 21)
        myNumericUpDown_P.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        myNumericUpDown_P.TabIndex = 6
        myNumericUpDown_P.TabStop = False
        Panel26.AutoSize = True
        Panel26.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Panel26.Controls.Add(myNumericUpDown_P)
        Panel26.Controls.Add(myNumericUpDownTextBox_P)
        Panel26.Controls.Add(Label12)
        Panel26.Location = New System.Drawing.Point(371, 441)
        Panel26.Name = "Panel26"
        Panel26.Size = New System.Drawing.Size(87, 27)
        Panel26.TabIndex = 8
        Label13.AutoSize = True
        Label13.BackColor = System.Drawing.Color.Transparent
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.ForeColor = System.Drawing.Color.White
        Label13.Location = New System.Drawing.Point(3, 6)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(15, 13)
        Label13.TabIndex = 4
        Label13.Text = "D"
        myNumericUpDownTextBox_D.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        myNumericUpDownTextBox_D.Location = New System.Drawing.Point(23, 3)
        myNumericUpDownTextBox_D.Name = "myNumericUpDownTextBox_D"
        myNumericUpDownTextBox_D.Size = New System.Drawing.Size(35, 20)
        myNumericUpDownTextBox_D.TabIndex = 5
        myNumericUpDown_D.BackgroundImage = My.Resources.Resources.Night_NumericUpDownButton
        myNumericUpDown_D.Location = New System.Drawing.Point(62, 3)
        myNumericUpDown_D.Name = "myNumericUpDown_D"
        myNumericUpDown_D.Size = New System.Drawing.Size(21, 21)
        myNumericUpDown_D.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        myNumericUpDown_D.TabIndex = 6
        myNumericUpDown_D.TabStop = False
        Panel28.AutoSize = True
        Panel28.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Panel28.Controls.Add(myNumericUpDown_D)
        Panel28.Controls.Add(myNumericUpDownTextBox_D)
        Panel28.Controls.Add(Label13)
        Panel28.Location = New System.Drawing.Point(372, 499)
        Panel28.Name = "Panel28"
        Panel28.Size = New System.Drawing.Size(86, 27)
        Panel28.TabIndex = 10
        DemoText.AutoSize = True
        DemoText.BackColor = System.Drawing.Color.Transparent
        DemoText.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold)
        DemoText.ForeColor = System.Drawing.Color.DarkRed
        DemoText.Location = New System.Drawing.Point(170, 10)
        DemoText.Margin = New System.Windows.Forms.Padding(0)
        DemoText.Name = "DemoText"
        DemoText.Size = New System.Drawing.Size(138, 21)
        DemoText.TabIndex = 4
        DemoText.Text = "In Demo mode"
        LabelExtreme.BackColor = System.Drawing.Color.Transparent
        LabelExtreme.Font = New System.Drawing.Font("Arial", 7.75!, System.Drawing.FontStyle.Bold)
        LabelExtreme.ForeColor = System.Drawing.Color.DimGray
        LabelExtreme.Location = New System.Drawing.Point(373, 27)
        LabelExtreme.Name = "LabelExtreme"
        LabelExtreme.Size = New System.Drawing.Size(53, 12)
        LabelExtreme.TabIndex = 39
        LabelExtreme.Text = "Extreme"
        LabelExtreme.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        LabelSilent.BackColor = System.Drawing.Color.Transparent
        LabelSilent.Font = New System.Drawing.Font("Arial", 7.75!, System.Drawing.FontStyle.Bold)
        LabelSilent.ForeColor = System.Drawing.Color.DimGray
        LabelSilent.Location = New System.Drawing.Point(375, 44)
        LabelSilent.Name = "LabelSilent"
        LabelSilent.Size = New System.Drawing.Size(45, 12)
        LabelSilent.TabIndex = 40
        LabelSilent.Text = "Silent"
        LabelSilent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LabelUser.BackColor = System.Drawing.Color.Transparent
        LabelUser.Font = New System.Drawing.Font("Arial", 7.75!, System.Drawing.FontStyle.Bold)
        LabelUser.ForeColor = System.Drawing.Color.DimGray
        LabelUser.Location = New System.Drawing.Point(374, 61)
        LabelUser.Name = "LabelUser"
        LabelUser.Size = New System.Drawing.Size(51, 12)
        LabelUser.TabIndex = 41
        LabelUser.Text = "Custom"
        LabelUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        PanelFanSettings.BackColor = System.Drawing.Color.DimGray
        PanelFanSettings.Controls.Add(GroupBoxNotification)
        PanelFanSettings.Controls.Add(GroupBoxFan)
        PanelFanSettings.Controls.Add(subMenuButton_Reset)
        PanelFanSettings.Controls.Add(subMenuButton_TempReset_RightCap)
        PanelFanSettings.Controls.Add(subMenuButton_TempReset_LeftCap)
        PanelFanSettings.Location = New System.Drawing.Point(12, 82)
        PanelFanSettings.Name = "PanelFanSettings"
        PanelFanSettings.Size = New System.Drawing.Size(456, 243)
        PanelFanSettings.TabIndex = 42
        GroupBoxNotification.Controls.Add(Panel24)
        GroupBoxNotification.Controls.Add(Panel32)
        GroupBoxNotification.Controls.Add(Panel21)
        GroupBoxNotification.Controls.Add(Panel33)
        GroupBoxNotification.Controls.Add(Panel19)
        GroupBoxNotification.Controls.Add(Panel1)
        GroupBoxNotification.Controls.Add(Panel17)
        GroupBoxNotification.Controls.Add(Panel25)
        GroupBoxNotification.Location = New System.Drawing.Point(3, 120)
        GroupBoxNotification.Name = "GroupBoxNotification"
        GroupBoxNotification.Size = New System.Drawing.Size(450, 122)
        GroupBoxNotification.TabIndex = 57
        GroupBoxNotification.TabStop = False
        Panel24.AutoSize = True
        Panel24.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Panel24.BackColor = System.Drawing.Color.Transparent
        Panel24.Controls.Add(Panel30)
        Panel24.Controls.Add(Label_Notifications)
        Panel24.Location = New System.Drawing.Point(98, 8)
        Panel24.Margin = New System.Windows.Forms.Padding(0)
        Panel24.Name = "Panel24"
        Panel24.Size = New System.Drawing.Size(181, 24)
        Panel24.TabIndex = 44
        Panel30.AutoSize = True
        Panel30.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Panel30.BackColor = System.Drawing.Color.Transparent
        Panel30.Location = New System.Drawing.Point(5, 5)
        Panel30.Margin = New System.Windows.Forms.Padding(0)
        Panel30.Name = "Panel30"
        Panel30.Size = New System.Drawing.Size(0, 0)
        Panel30.TabIndex = 43
        Label_Notifications.AutoSize = True
        Label_Notifications.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label_Notifications.ForeColor = System.Drawing.SystemColors.ControlLight
        Label_Notifications.Location = New System.Drawing.Point(76, 5)
        Label_Notifications.Margin = New System.Windows.Forms.Padding(0)
        Label_Notifications.Name = "Label_Notifications"
        Label_Notifications.Size = New System.Drawing.Size(105, 19)
        Label_Notifications.TabIndex = 3
        Label_Notifications.Text = "Notifications"
        Panel32.AutoSize = True
        Panel32.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Panel32.Controls.Add(Label19)
        Panel32.Controls.Add(myCheckBox_FanAlarmEnabled)
        Panel32.Location = New System.Drawing.Point(241, 35)
        Panel32.Name = "Panel32"
        Panel32.Size = New System.Drawing.Size(178, 23)
        Panel32.TabIndex = 41
        Label19.AutoSize = True
        Label19.BackColor = System.Drawing.Color.Transparent
        Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label19.ForeColor = System.Drawing.Color.White
        Label19.Location = New System.Drawing.Point(24, 5)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(151, 13)
        Label19.TabIndex = 4
        Label19.Text = "Enable Fan Speed Notification"
        myCheckBox_FanAlarmEnabled.BackgroundImage = My.Resources.Resources.Night_Checkbox
        myCheckBox_FanAlarmEnabled.Location = New System.Drawing.Point(3, 3)
        myCheckBox_FanAlarmEnabled.Name = "myCheckBox_FanAlarmEnabled"
        myCheckBox_FanAlarmEnabled.Size = New System.Drawing.Size(17, 17)
        myCheckBox_FanAlarmEnabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        myCheckBox_FanAlarmEnabled.TabIndex = 3
        myCheckBox_FanAlarmEnabled.TabStop = False
        Panel21.AutoSize = True
        Panel21.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Panel21.BackColor = System.Drawing.Color.Transparent
        Panel21.Controls.Add(Label28)
        Panel21.Controls.Add(Label3)
        Panel21.Controls.Add(myNumericUpDownTextBox_FanAlarmHysteresis)
        Panel21.Controls.Add(myNumericUpDown_FanAlarmHysteresis)
        Panel21.Location = New System.Drawing.Point(241, 91)
        Panel21.Margin = New System.Windows.Forms.Padding(0)
        Panel21.Name = "Panel21"
        Panel21.Size = New System.Drawing.Size(194, 28)
        Panel21.TabIndex = 39
        Label28.AutoSize = True
        Label28.BackColor = System.Drawing.Color.Transparent
        Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label28.ForeColor = System.Drawing.SystemColors.ControlLight
        Label28.Location = New System.Drawing.Point(141, 7)
        Label28.Margin = New System.Windows.Forms.Padding(0)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(24, 13)
        Label28.TabIndex = 5
        Label28.Text = "rpm"
        Label3.AutoSize = True
        Label3.BackColor = System.Drawing.Color.Transparent
        Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.SystemColors.ControlLight
        Label3.Location = New System.Drawing.Point(5, 6)
        Label3.Margin = New System.Windows.Forms.Padding(0)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(55, 13)
        Label3.TabIndex = 3
        Label3.Text = "Tolerance"
        myNumericUpDownTextBox_FanAlarmHysteresis.BackColor = System.Drawing.SystemColors.Window
        myNumericUpDownTextBox_FanAlarmHysteresis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        myNumericUpDownTextBox_FanAlarmHysteresis.ForeColor = System.Drawing.SystemColors.WindowText
        myNumericUpDownTextBox_FanAlarmHysteresis.Location = New System.Drawing.Point(103, 4)
        myNumericUpDownTextBox_FanAlarmHysteresis.Name = "myNumericUpDownTextBox_FanAlarmHysteresis"
        myNumericUpDownTextBox_FanAlarmHysteresis.ReadOnly = True
        myNumericUpDownTextBox_FanAlarmHysteresis.Size = New System.Drawing.Size(35, 20)
        myNumericUpDownTextBox_FanAlarmHysteresis.TabIndex = 2
        myNumericUpDown_FanAlarmHysteresis.BackgroundImage = My.Resources.Resources.Night_NumericUpDownButton
        myNumericUpDown_FanAlarmHysteresis.Location = New System.Drawing.Point(170, 4)
        myNumericUpDown_FanAlarmHysteresis.Name = "myNumericUpDown_FanAlarmHysteresis"
        myNumericUpDown_FanAlarmHysteresis.Size = New System.Drawing.Size(21, 21)
        myNumericUpDown_FanAlarmHysteresis.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        myNumericUpDown_FanAlarmHysteresis.TabIndex = 1
        myNumericUpDown_FanAlarmHysteresis.TabStop = False
        Panel33.AutoSize = True
        Panel33.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Panel33.Controls.Add(Label20)
        Panel33.Controls.Add(myCheckBox_TempAlarmEnabled)
        Panel33.Location = New System.Drawing.Point(10, 35)
        Panel33.Name = "Panel33"
        Panel33.Size = New System.Drawing.Size(183, 23)
        Panel33.TabIndex = 52
        Label20.AutoSize = True
        Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label20.ForeColor = System.Drawing.Color.White
        Label20.Location = New System.Drawing.Point(25, 5)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(155, 14)
        Label20.TabIndex = 4
        Label20.Text = "Enable Liquid Temp Notification"
        myCheckBox_TempAlarmEnabled.BackgroundImage = My.Resources.Resources.Night_Checkbox
        myCheckBox_TempAlarmEnabled.Location = New System.Drawing.Point(3, 3)
        myCheckBox_TempAlarmEnabled.Name = "myCheckBox_TempAlarmEnabled"
        myCheckBox_TempAlarmEnabled.Size = New System.Drawing.Size(17, 17)
        myCheckBox_TempAlarmEnabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        myCheckBox_TempAlarmEnabled.TabIndex = 3
        myCheckBox_TempAlarmEnabled.TabStop = False
        Panel19.AutoSize = True
        Panel19.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Panel19.Location = New System.Drawing.Point(10, 47)
        Panel19.Name = "Panel19"
        Panel19.Size = New System.Drawing.Size(0, 0)
        Panel19.TabIndex = 45
        Panel1.AutoSize = True
        Panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Panel1.BackColor = System.Drawing.Color.Transparent
        Panel1.Controls.Add(labelAlarmON)
        Panel1.Controls.Add(Label1)
        Panel1.Controls.Add(myNumericUpDownTextBox_TempAlarmThreshold)
        Panel1.Controls.Add(myNumericUpDown_TempAlarmThreshold)
        Panel1.Location = New System.Drawing.Point(10, 61)
        Panel1.Margin = New System.Windows.Forms.Padding(0)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(199, 27)
        Panel1.TabIndex = 41
        labelAlarmON.AutoSize = True
        labelAlarmON.BackColor = System.Drawing.Color.Transparent
        labelAlarmON.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        labelAlarmON.ForeColor = System.Drawing.SystemColors.ControlLight
        labelAlarmON.Location = New System.Drawing.Point(153, 7)
        labelAlarmON.Margin = New System.Windows.Forms.Padding(0)
        labelAlarmON.Name = "labelAlarmON"
        labelAlarmON.Size = New System.Drawing.Size(18, 13)
        labelAlarmON.TabIndex = 5
        labelAlarmON.Text = "°C"
        Label1.AutoSize = True
        Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.SystemColors.ControlLight
        Label1.Location = New System.Drawing.Point(4, 5)
        Label1.Margin = New System.Windows.Forms.Padding(0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(89, 14)
        Label1.TabIndex = 3
        Label1.Text = "Notification Temp"
        myNumericUpDownTextBox_TempAlarmThreshold.BackColor = System.Drawing.SystemColors.Window
        myNumericUpDownTextBox_TempAlarmThreshold.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        myNumericUpDownTextBox_TempAlarmThreshold.Location = New System.Drawing.Point(117, 3)
        myNumericUpDownTextBox_TempAlarmThreshold.Name = "myNumericUpDownTextBox_TempAlarmThreshold"
        myNumericUpDownTextBox_TempAlarmThreshold.ReadOnly = True
        myNumericUpDownTextBox_TempAlarmThreshold.Size = New System.Drawing.Size(35, 20)
        myNumericUpDownTextBox_TempAlarmThreshold.TabIndex = 2
        myNumericUpDown_TempAlarmThreshold.BackgroundImage = My.Resources.Resources.Night_NumericUpDownButton
        myNumericUpDown_TempAlarmThreshold.Location = New System.Drawing.Point(175, 3)
        myNumericUpDown_TempAlarmThreshold.Name = "myNumericUpDown_TempAlarmThreshold"
        myNumericUpDown_TempAlarmThreshold.Size = New System.Drawing.Size(21, 21)
        myNumericUpDown_TempAlarmThreshold.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        myNumericUpDown_TempAlarmThreshold.TabIndex = 1
        myNumericUpDown_TempAlarmThreshold.TabStop = False
        Panel17.AutoSize = True
        Panel17.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Panel17.BackColor = System.Drawing.Color.Transparent
        Panel17.Controls.Add(labelAlarmOFF)
        Panel17.Controls.Add(Label16)
        Panel17.Controls.Add(myNumericUpDownTextBox_TempDelay)
        Panel17.Controls.Add(myNumericUpDown_TempDelay)
        Panel17.Location = New System.Drawing.Point(10, 91)
        Panel17.Margin = New System.Windows.Forms.Padding(0)
        Panel17.Name = "Panel17"
        Panel17.Size = New System.Drawing.Size(199, 27)
        Panel17.TabIndex = 44
        labelAlarmOFF.AutoSize = True
        labelAlarmOFF.BackColor = System.Drawing.Color.Transparent
        labelAlarmOFF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        labelAlarmOFF.ForeColor = System.Drawing.SystemColors.ControlLight
        labelAlarmOFF.Location = New System.Drawing.Point(153, 7)
        labelAlarmOFF.Margin = New System.Windows.Forms.Padding(0)
        labelAlarmOFF.Name = "labelAlarmOFF"
        labelAlarmOFF.Size = New System.Drawing.Size(18, 13)
        labelAlarmOFF.TabIndex = 5
        labelAlarmOFF.Text = "°C"
        Label16.AutoSize = True
        Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.ForeColor = System.Drawing.SystemColors.ControlLight
        Label16.Location = New System.Drawing.Point(4, 5)
        Label16.Margin = New System.Windows.Forms.Padding(0)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(55, 14)
        Label16.TabIndex = 3
        Label16.Text = "Tolerance"
        myNumericUpDownTextBox_TempDelay.BackColor = System.Drawing.SystemColors.Window
        myNumericUpDownTextBox_TempDelay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        myNumericUpDownTextBox_TempDelay.Location = New System.Drawing.Point(117, 3)
        myNumericUpDownTextBox_TempDelay.Name = "myNumericUpDownTextBox_TempDelay"
        myNumericUpDownTextBox_TempDelay.ReadOnly = True
        myNumericUpDownTextBox_TempDelay.Size = New System.Drawing.Size(35, 20)
        myNumericUpDownTextBox_TempDelay.TabIndex = 2
        myNumericUpDown_TempDelay.BackgroundImage = My.Resources.Resources.Night_NumericUpDownButton
        myNumericUpDown_TempDelay.Location = New System.Drawing.Point(175, 3)
        myNumericUpDown_TempDelay.Name = "myNumericUpDown_TempDelay"
        myNumericUpDown_TempDelay.Size = New System.Drawing.Size(21, 21)
        myNumericUpDown_TempDelay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        myNumericUpDown_TempDelay.TabIndex = 1
        myNumericUpDown_TempDelay.TabStop = False
        Panel25.AutoSize = True
        Panel25.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Panel25.BackColor = System.Drawing.Color.Transparent
        Panel25.Controls.Add(Label24)
        Panel25.Controls.Add(Label10)
        Panel25.Controls.Add(myNumericUpDownTextBox_FanAlarmThreshold)
        Panel25.Controls.Add(myNumericUpDown_FanAlarmThreshold)
        Panel25.Location = New System.Drawing.Point(241, 61)
        Panel25.Margin = New System.Windows.Forms.Padding(0)
        Panel25.Name = "Panel25"
        Panel25.Size = New System.Drawing.Size(194, 28)
        Panel25.TabIndex = 4
        Label24.AutoSize = True
        Label24.BackColor = System.Drawing.Color.Transparent
        Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label24.ForeColor = System.Drawing.SystemColors.ControlLight
        Label24.Location = New System.Drawing.Point(141, 7)
        Label24.Margin = New System.Windows.Forms.Padding(0)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(24, 13)
        Label24.TabIndex = 4
        Label24.Text = "rpm"
        Label10.AutoSize = True
        Label10.BackColor = System.Drawing.Color.Transparent
        Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10.ForeColor = System.Drawing.SystemColors.ControlLight
        Label10.Location = New System.Drawing.Point(5, 6)
        Label10.Margin = New System.Windows.Forms.Padding(0)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(94, 13)
        Label10.TabIndex = 3
        Label10.Text = "Notification Speed"
        myNumericUpDownTextBox_FanAlarmThreshold.BackColor = System.Drawing.SystemColors.Window
        myNumericUpDownTextBox_FanAlarmThreshold.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        myNumericUpDownTextBox_FanAlarmThreshold.Location = New System.Drawing.Point(103, 4)
        myNumericUpDownTextBox_FanAlarmThreshold.Name = "myNumericUpDownTextBox_FanAlarmThreshold"
        myNumericUpDownTextBox_FanAlarmThreshold.ReadOnly = True
        myNumericUpDownTextBox_FanAlarmThreshold.Size = New System.Drawing.Size(35, 20)
        myNumericUpDownTextBox_FanAlarmThreshold.TabIndex = 2
        myNumericUpDown_FanAlarmThreshold.BackgroundImage = My.Resources.Resources.Night_NumericUpDownButton
        myNumericUpDown_FanAlarmThreshold.Location = New System.Drawing.Point(170, 4)
        myNumericUpDown_FanAlarmThreshold.Name = "myNumericUpDown_FanAlarmThreshold"
        myNumericUpDown_FanAlarmThreshold.Size = New System.Drawing.Size(21, 21)
        myNumericUpDown_FanAlarmThreshold.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        myNumericUpDown_FanAlarmThreshold.TabIndex = 1
        myNumericUpDown_FanAlarmThreshold.TabStop = False
        GroupBoxFan.Controls.Add(Panel41)
        GroupBoxFan.Controls.Add(Panel39)
        GroupBoxFan.Controls.Add(Panel40)
        GroupBoxFan.Controls.Add(Panel29)
        GroupBoxFan.Controls.Add(Panel31)
        GroupBoxFan.Controls.Add(Panel18)
        GroupBoxFan.Location = New System.Drawing.Point(3, -4)
        GroupBoxFan.Name = "GroupBoxFan"
        GroupBoxFan.Size = New System.Drawing.Size(450, 122)
        GroupBoxFan.TabIndex = 56
        GroupBoxFan.TabStop = False
        Panel41.AutoSize = True
        Panel41.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Panel41.Controls.Add(Label35)
        Panel41.Controls.Add(PictureBox3)
        Panel41.Controls.Add(TextBox3)
        Panel41.Controls.Add(Label_MinFanSpeed)
        Panel41.Location = New System.Drawing.Point(241, 33)
        Panel41.Name = "Panel41"
        Panel41.Size = New System.Drawing.Size(199, 27)
        Panel41.TabIndex = 12
        Panel41.Visible = False
        Label35.AutoSize = True
        Label35.BackColor = System.Drawing.Color.Transparent
        Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label35.ForeColor = System.Drawing.SystemColors.ControlLight
        Label35.Location = New System.Drawing.Point(157, 7)
        Label35.Margin = New System.Windows.Forms.Padding(0)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(15, 13)
        Label35.TabIndex = 7
        Label35.Text = "%"
        PictureBox3.BackgroundImage = My.Resources.Resources.Night_NumericUpDownButton
        PictureBox3.Location = New System.Drawing.Point(175, 3)
        PictureBox3.Name = "PictureBox3"
        PictureBox3.Size = New System.Drawing.Size(21, 21)
        PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        PictureBox3.TabIndex = 6
        PictureBox3.TabStop = False
        TextBox3.BackColor = System.Drawing.SystemColors.Window
        TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox3.Location = New System.Drawing.Point(121, 4)
        TextBox3.Name = "TextBox3"
        TextBox3.ReadOnly = True
        TextBox3.Size = New System.Drawing.Size(35, 20)
        TextBox3.TabIndex = 5
        Label_MinFanSpeed.AutoSize = True
        Label_MinFanSpeed.BackColor = System.Drawing.Color.Transparent
        Label_MinFanSpeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label_MinFanSpeed.ForeColor = System.Drawing.Color.White
        Label_MinFanSpeed.Location = New System.Drawing.Point(5, 7)
        Label_MinFanSpeed.Name = "Label_MinFanSpeed"
        Label_MinFanSpeed.Size = New System.Drawing.Size(79, 13)
        Label_MinFanSpeed.TabIndex = 4
        Label_MinFanSpeed.Text = "Min Fan Speed"
        Panel39.AutoSize = True
        Panel39.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Panel39.Controls.Add(Label9)
        Panel39.Controls.Add(PictureBox1)
        Panel39.Controls.Add(TextBox1)
        Panel39.Controls.Add(LabelFanRampSpeed)
        Panel39.Location = New System.Drawing.Point(241, 62)
        Panel39.Name = "Panel39"
        Panel39.Size = New System.Drawing.Size(199, 27)
        Panel39.TabIndex = 41
        Panel39.Visible = False
        Label9.AutoSize = True
    End Sub
End Class
