Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim CircularGauge1 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim Default1 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim Min3 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim Max3 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim Average3 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim Default3 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange
        Dim Default4 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim RPM2 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel
        Dim Current As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim Min1 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim Max1 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim Average As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim Caption As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim StateIndicator1 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State1 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim State2 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim Default5 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim Max2 As Dundas.Gauges.WinControl.CalculatedValueMax = New Dundas.Gauges.WinControl.CalculatedValueMax
        Dim Min2 As Dundas.Gauges.WinControl.CalculatedValueMin = New Dundas.Gauges.WinControl.CalculatedValueMin
        Dim RateOfChange As Dundas.Gauges.WinControl.CalculatedValueRateOfChange = New Dundas.Gauges.WinControl.CalculatedValueRateOfChange
        Dim Average1 As Dundas.Gauges.WinControl.CalculatedValueAverage = New Dundas.Gauges.WinControl.CalculatedValueAverage
        Dim CircularGauge2 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim Default6 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim Min4 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim Max4 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim Average4 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim Default7 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange
        Dim Default8 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim RPM4 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel
        Dim Current1 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim Min5 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim Max5 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim Average5 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim Caption1 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim StateIndicator11 As Dundas.Gauges.WinControl.StateIndicator = New Dundas.Gauges.WinControl.StateIndicator
        Dim State3 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim State4 As Dundas.Gauges.WinControl.State = New Dundas.Gauges.WinControl.State
        Dim Default9 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim Max6 As Dundas.Gauges.WinControl.CalculatedValueMax = New Dundas.Gauges.WinControl.CalculatedValueMax
        Dim Min6 As Dundas.Gauges.WinControl.CalculatedValueMin = New Dundas.Gauges.WinControl.CalculatedValueMin
        Dim RateOfChange2 As Dundas.Gauges.WinControl.CalculatedValueRateOfChange = New Dundas.Gauges.WinControl.CalculatedValueRateOfChange
        Dim Average6 As Dundas.Gauges.WinControl.CalculatedValueAverage = New Dundas.Gauges.WinControl.CalculatedValueAverage
        Dim LinearGauge1 As Dundas.Gauges.WinControl.LinearGauge = New Dundas.Gauges.WinControl.LinearGauge
        Dim Positive1 As Dundas.Gauges.WinControl.LinearRange = New Dundas.Gauges.WinControl.LinearRange
        Dim Negative1 As Dundas.Gauges.WinControl.LinearRange = New Dundas.Gauges.WinControl.LinearRange
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelFanRPM = New System.Windows.Forms.Panel
        Me.FanGauge2 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.FanGauge1 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.PanelTemperature = New System.Windows.Forms.Panel
        Me.TempGauge2 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.TempGauge1 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.PanelGraphs = New System.Windows.Forms.Panel
        Me.FanChart = New Dundas.Charting.WinControl.Chart
        Me.TempChart = New Dundas.Charting.WinControl.Chart
        Me.PanelSettings = New System.Windows.Forms.Panel
        Me.MySkinPopupLabel = New System.Windows.Forms.Label
        Me.SkinSelectBox = New System.Windows.Forms.ComboBox
        Me.Panel38 = New System.Windows.Forms.Panel
        Me.Panel37 = New System.Windows.Forms.Panel
        Me.PictureBox_LEDColor = New System.Windows.Forms.PictureBox
        Me.Panel36 = New System.Windows.Forms.Panel
        Me.Panel35 = New System.Windows.Forms.Panel
        Me.Panel34 = New System.Windows.Forms.Panel
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.myNumericUpDown_ColorG = New System.Windows.Forms.PictureBox
        Me.myNumericUpDownTextBox_ColorG = New System.Windows.Forms.TextBox
        Me.myNumericUpDown_ColorB = New System.Windows.Forms.PictureBox
        Me.myNumericUpDown_ColorR = New System.Windows.Forms.PictureBox
        Me.myNumericUpDownTextBox_ColorR = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.myNumericUpDownTextBox_ColorB = New System.Windows.Forms.TextBox
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.myNumericUpDown_Statistics = New System.Windows.Forms.PictureBox
        Me.myNumericUpDownTextBox_Statistics = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.myCheckBoxLabel_Minimized = New System.Windows.Forms.Label
        Me.myCheckBox_Minimized = New System.Windows.Forms.PictureBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.myCheckBoxLabel_EnableLED = New System.Windows.Forms.Label
        Me.myCheckBox_EnableLED = New System.Windows.Forms.PictureBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label30 = New System.Windows.Forms.Label
        Me.myNumericUpDown_LogInterval = New System.Windows.Forms.PictureBox
        Me.myNumericUpDownTextBox_LogInterval = New System.Windows.Forms.TextBox
        Me.myCheckBoxLabel_EnableLog = New System.Windows.Forms.Label
        Me.myCheckBox_EnableLog = New System.Windows.Forms.PictureBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.myCheckBoxLabel_Startup = New System.Windows.Forms.Label
        Me.myCheckBox_Startup = New System.Windows.Forms.PictureBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.myCheckBoxLabel_Fahrenheit = New System.Windows.Forms.Label
        Me.myCheckBox_Fahrenheit = New System.Windows.Forms.PictureBox
        Me.myCheckBoxLabel_EnableLEDNotify = New System.Windows.Forms.Label
        Me.myCheckBox_EnableLEDNotify = New System.Windows.Forms.PictureBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.myNumericUpDown_LCDContrast = New System.Windows.Forms.PictureBox
        Me.myNumericUpDownTextBox_LCDContrast = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.myNumericUpDown_LCDBacklight = New System.Windows.Forms.PictureBox
        Me.myNumericUpDownTextBox_LCDBacklight = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.myTextBox_LCDUser2 = New System.Windows.Forms.TextBox
        Me.myTextBox_LCDUser = New System.Windows.Forms.TextBox
        Me.myCheckBox_LCDUser = New System.Windows.Forms.PictureBox
        Me.myCheckBoxLabel_LCDF2 = New System.Windows.Forms.Label
        Me.myCheckBox_LCDF2 = New System.Windows.Forms.PictureBox
        Me.myCheckBoxLabel_LCDF4 = New System.Windows.Forms.Label
        Me.myCheckBox_LCDF4 = New System.Windows.Forms.PictureBox
        Me.myCheckBoxLabel_LCDF3 = New System.Windows.Forms.Label
        Me.myCheckBox_LCDF3 = New System.Windows.Forms.PictureBox
        Me.myCheckBoxLabel_LCDF1 = New System.Windows.Forms.Label
        Me.myCheckBox_LCDF1 = New System.Windows.Forms.PictureBox
        Me.myCheckBoxLabel_LCDT2 = New System.Windows.Forms.Label
        Me.myCheckBox_LCDT2 = New System.Windows.Forms.PictureBox
        Me.myCheckBoxLabel_LCDT4 = New System.Windows.Forms.Label
        Me.myCheckBox_LCDT4 = New System.Windows.Forms.PictureBox
        Me.myCheckBoxLabel_LCDT3 = New System.Windows.Forms.Label
        Me.myCheckBox_LCDT3 = New System.Windows.Forms.PictureBox
        Me.myCheckBoxLabel_EnableLCD = New System.Windows.Forms.Label
        Me.myCheckBox_EnableLCD = New System.Windows.Forms.PictureBox
        Me.myCheckBoxLabel_LCDT1 = New System.Windows.Forms.Label
        Me.myCheckBox_LCDT1 = New System.Windows.Forms.PictureBox
        Me.menuButton_capL = New System.Windows.Forms.PictureBox
        Me.menuButton_temperature = New System.Windows.Forms.PictureBox
        Me.menuButton_fanrpm = New System.Windows.Forms.PictureBox
        Me.menuButton_graphs = New System.Windows.Forms.PictureBox
        Me.menuButton_settings = New System.Windows.Forms.PictureBox
        Me.menuButton_capR = New System.Windows.Forms.PictureBox
        Me.minimizeButton = New System.Windows.Forms.PictureBox
        Me.closeButton = New System.Windows.Forms.PictureBox
        Me.minimizeButton_capL = New System.Windows.Forms.PictureBox
        Me.closeButton_capR = New System.Windows.Forms.PictureBox
        Me.menuButton_systeminfo = New System.Windows.Forms.PictureBox
        Me.menuButton_fansettings = New System.Windows.Forms.PictureBox
        Me.PanelSystemInfo = New System.Windows.Forms.Panel
        Me.SysInfoButton_MB = New System.Windows.Forms.PictureBox
        Me.SysInfoButton_BIOS = New System.Windows.Forms.PictureBox
        Me.SysInfoButton_CPU = New System.Windows.Forms.PictureBox
        Me.InfoBoxmain = New System.Windows.Forms.ListBox
        Me.SysInfoVGA_capR = New System.Windows.Forms.PictureBox
        Me.SysInfoButton_VGA = New System.Windows.Forms.PictureBox
        Me.SysInfoCPU_capL = New System.Windows.Forms.PictureBox
        Me.SysInfoVGA_capL = New System.Windows.Forms.PictureBox
        Me.SysInfoCPU_capR = New System.Windows.Forms.PictureBox
        Me.SysInfoBIOS_capL = New System.Windows.Forms.PictureBox
        Me.SysInfoSC_capR = New System.Windows.Forms.PictureBox
        Me.SysInfoBIOS_capR = New System.Windows.Forms.PictureBox
        Me.SysInfoButton_SC = New System.Windows.Forms.PictureBox
        Me.SysInfoMB_capL = New System.Windows.Forms.PictureBox
        Me.SysInfoSC_capL = New System.Windows.Forms.PictureBox
        Me.SysInfoMB_capR = New System.Windows.Forms.PictureBox
        Me.SysInfoOS_capL = New System.Windows.Forms.PictureBox
        Me.SysInfoOS_capR = New System.Windows.Forms.PictureBox
        Me.SysInfoButton_OS = New System.Windows.Forms.PictureBox
        Me.PanelFWUpdate = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.Button_FW_LeftCap = New System.Windows.Forms.PictureBox
        Me.Button_FW_RightCap = New System.Windows.Forms.PictureBox
        Me.Button_FW_SetMode = New System.Windows.Forms.PictureBox
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.myNumericUpDown_TempStatistics = New System.Windows.Forms.PictureBox
        Me.myNumericUpDownTextBox_TempStatistics = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.subMenuButton_T2 = New System.Windows.Forms.PictureBox
        Me.subMenuButton_T1 = New System.Windows.Forms.PictureBox
        Me.subMenuButton_TCapR = New System.Windows.Forms.PictureBox
        Me.subMenuButton_TCapL = New System.Windows.Forms.PictureBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.myCheckBox_DisplayInTaskbar = New System.Windows.Forms.PictureBox
        Me.TextBox_TempName = New System.Windows.Forms.TextBox
        Me.subMenuButton_F2 = New System.Windows.Forms.PictureBox
        Me.subMenuButton_F1 = New System.Windows.Forms.PictureBox
        Me.subMenuButton_FCapR = New System.Windows.Forms.PictureBox
        Me.subMenuButton_FCapL = New System.Windows.Forms.PictureBox
        Me.TextBox_FanName = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.myCheckBox_FanOFF = New System.Windows.Forms.PictureBox
        Me.Slider_FanSpeed = New Dundas.Gauges.WinControl.GaugeContainer
        Me.ModeKnob = New Dundas.Gauges.WinControl.GaugeContainer
        Me.helpButton = New System.Windows.Forms.PictureBox
        Me.Timer_LogEntry = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.Timer_Display = New System.Windows.Forms.Timer(Me.components)
        Me.TimerButton = New System.Windows.Forms.Timer(Me.components)
        Me.Label11 = New System.Windows.Forms.Label
        Me.myNumericUpDownTextBox_I = New System.Windows.Forms.TextBox
        Me.myNumericUpDown_I = New System.Windows.Forms.PictureBox
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.myNumericUpDownTextBox_P = New System.Windows.Forms.TextBox
        Me.myNumericUpDown_P = New System.Windows.Forms.PictureBox
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.myNumericUpDownTextBox_D = New System.Windows.Forms.TextBox
        Me.myNumericUpDown_D = New System.Windows.Forms.PictureBox
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.DemoText = New System.Windows.Forms.Label
        Me.LabelExtreme = New System.Windows.Forms.Label
        Me.LabelSilent = New System.Windows.Forms.Label
        Me.LabelUser = New System.Windows.Forms.Label
        Me.PanelFanSettings = New System.Windows.Forms.Panel
        Me.GroupBoxNotification = New System.Windows.Forms.GroupBox
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.Panel30 = New System.Windows.Forms.Panel
        Me.Label_Notifications = New System.Windows.Forms.Label
        Me.Panel32 = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.myCheckBox_FanAlarmEnabled = New System.Windows.Forms.PictureBox
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.myNumericUpDownTextBox_FanAlarmHysteresis = New System.Windows.Forms.TextBox
        Me.myNumericUpDown_FanAlarmHysteresis = New System.Windows.Forms.PictureBox
        Me.Panel33 = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me.myCheckBox_TempAlarmEnabled = New System.Windows.Forms.PictureBox
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.labelAlarmON = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.myNumericUpDownTextBox_TempAlarmThreshold = New System.Windows.Forms.TextBox
        Me.myNumericUpDown_TempAlarmThreshold = New System.Windows.Forms.PictureBox
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.labelAlarmOFF = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.myNumericUpDownTextBox_TempDelay = New System.Windows.Forms.TextBox
        Me.myNumericUpDown_TempDelay = New System.Windows.Forms.PictureBox
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.myNumericUpDownTextBox_FanAlarmThreshold = New System.Windows.Forms.TextBox
        Me.myNumericUpDown_FanAlarmThreshold = New System.Windows.Forms.PictureBox
        Me.GroupBoxFan = New System.Windows.Forms.GroupBox
        Me.Panel41 = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label_MinFanSpeed = New System.Windows.Forms.Label
        Me.Panel39 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.LabelFanRampSpeed = New System.Windows.Forms.Label
        Me.Panel40 = New System.Windows.Forms.Panel
        Me.Label27 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.LabelMaxFanSpeed = New System.Windows.Forms.Label
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.labelSetpoint = New System.Windows.Forms.Label
        Me.myNumericUpDown_Setpoint = New System.Windows.Forms.PictureBox
        Me.myNumericUpDownTextBox_Setpoint = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel31 = New System.Windows.Forms.Panel
        Me.Label26 = New System.Windows.Forms.Label
        Me.myNumericUpDown_SensorInput = New System.Windows.Forms.PictureBox
        Me.myNumericUpDownTextBox_SensorInput = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.subMenuButton_Reset = New System.Windows.Forms.PictureBox
        Me.subMenuButton_TempReset_RightCap = New System.Windows.Forms.PictureBox
        Me.subMenuButton_TempReset_LeftCap = New System.Windows.Forms.PictureBox
        CType(Me.FanGauge2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FanGauge1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTemperature.SuspendLayout()
        CType(Me.TempGauge2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TempGauge1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGraphs.SuspendLayout()
        CType(Me.FanChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TempChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSettings.SuspendLayout()
        CType(Me.PictureBox_LEDColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel34.SuspendLayout()
        CType(Me.myNumericUpDown_ColorG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myNumericUpDown_ColorB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myNumericUpDown_ColorR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel22.SuspendLayout()
        CType(Me.myNumericUpDown_Statistics, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.myCheckBox_Minimized, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.myCheckBox_EnableLED, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.myNumericUpDown_LogInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myCheckBox_EnableLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.myCheckBox_Startup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.myCheckBox_Fahrenheit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myCheckBox_EnableLEDNotify, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myNumericUpDown_LCDContrast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myNumericUpDown_LCDBacklight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myCheckBox_LCDUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myCheckBox_LCDF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myCheckBox_LCDF4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myCheckBox_LCDF3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myCheckBox_LCDF1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myCheckBox_LCDT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myCheckBox_LCDT4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myCheckBox_LCDT3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myCheckBox_EnableLCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myCheckBox_LCDT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.menuButton_capL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.menuButton_temperature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.menuButton_fanrpm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.menuButton_graphs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.menuButton_settings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.menuButton_capR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.minimizeButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.closeButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.minimizeButton_capL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.closeButton_capR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.menuButton_systeminfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.menuButton_fansettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSystemInfo.SuspendLayout()
        CType(Me.SysInfoButton_MB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SysInfoButton_BIOS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SysInfoButton_CPU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SysInfoVGA_capR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SysInfoButton_VGA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SysInfoCPU_capL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SysInfoVGA_capL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SysInfoCPU_capR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SysInfoBIOS_capL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SysInfoSC_capR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SysInfoBIOS_capR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SysInfoButton_SC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SysInfoMB_capL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SysInfoSC_capL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SysInfoMB_capR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SysInfoOS_capL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SysInfoOS_capR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SysInfoButton_OS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFWUpdate.SuspendLayout()
        CType(Me.Button_FW_LeftCap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_FW_RightCap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Button_FW_SetMode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel20.SuspendLayout()
        CType(Me.myNumericUpDown_TempStatistics, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.subMenuButton_T2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.subMenuButton_T1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.subMenuButton_TCapR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.subMenuButton_TCapL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myCheckBox_DisplayInTaskbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.subMenuButton_F2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.subMenuButton_F1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.subMenuButton_FCapR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.subMenuButton_FCapL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myCheckBox_FanOFF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider_FanSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModeKnob, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.helpButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myNumericUpDown_I, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel27.SuspendLayout()
        CType(Me.myNumericUpDown_P, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel26.SuspendLayout()
        CType(Me.myNumericUpDown_D, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel28.SuspendLayout()
        Me.PanelFanSettings.SuspendLayout()
        Me.GroupBoxNotification.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel32.SuspendLayout()
        CType(Me.myCheckBox_FanAlarmEnabled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel21.SuspendLayout()
        CType(Me.myNumericUpDown_FanAlarmHysteresis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel33.SuspendLayout()
        CType(Me.myCheckBox_TempAlarmEnabled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.myNumericUpDown_TempAlarmThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel17.SuspendLayout()
        CType(Me.myNumericUpDown_TempDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel25.SuspendLayout()
        CType(Me.myNumericUpDown_FanAlarmThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxFan.SuspendLayout()
        Me.Panel41.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel39.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel40.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel29.SuspendLayout()
        CType(Me.myNumericUpDown_Setpoint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel31.SuspendLayout()
        CType(Me.myNumericUpDown_SensorInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel18.SuspendLayout()
        CType(Me.subMenuButton_Reset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.subMenuButton_TempReset_RightCap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.subMenuButton_TempReset_LeftCap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelFanRPM
        '
        Me.PanelFanRPM.BackColor = System.Drawing.Color.DimGray
        Me.PanelFanRPM.Location = New System.Drawing.Point(510, 218)
        Me.PanelFanRPM.Name = "PanelFanRPM"
        Me.PanelFanRPM.Size = New System.Drawing.Size(272, 151)
        Me.PanelFanRPM.TabIndex = 6
        '
        'FanGauge2
        '
        Me.FanGauge2.AutoLayout = False
        Me.FanGauge2.BackColor = System.Drawing.Color.Transparent
        Me.FanGauge2.BackFrame.BackColor = System.Drawing.Color.Empty
        Me.FanGauge2.BackFrame.BackGradientEndColor = System.Drawing.Color.Empty
        Me.FanGauge2.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.FanGauge2.BackFrame.BorderColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.FanGauge2.BackFrame.BorderWidth = 2
        Me.FanGauge2.BackFrame.FrameColor = System.Drawing.Color.Empty
        Me.FanGauge2.BackFrame.FrameGradientEndColor = System.Drawing.Color.Empty
        Me.FanGauge2.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.FanGauge2.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.RoundedRectangular
        Me.FanGauge2.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        Me.FanGauge2.BackFrame.FrameWidth = 0.0!
        CircularGauge1.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer))
        CircularGauge1.BackFrame.BackGradientEndColor = System.Drawing.Color.Black
        CircularGauge1.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularGauge1.BackFrame.BorderWidth = 2
        CircularGauge1.BackFrame.FrameColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer))
        CircularGauge1.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge1.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularGauge1.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        CircularGauge1.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge1.BackFrame.FrameWidth = 6.0!
        CircularGauge1.Location.X = 35.0!
        CircularGauge1.Location.Y = 18.0!
        CircularGauge1.Name = "Default"
        CircularGauge1.PivotPoint.X = 50.0!
        CircularGauge1.PivotPoint.Y = 50.0!
        Default1.CapReflection = True
        Default1.CapWidth = 30.0!
        Default1.Name = "Default"
        Default1.ValueSource = "Default"
        Default1.Width = 8.0!
        Min3.BarStart = Dundas.Gauges.WinControl.BarStart.ScaleStart
        Min3.MarkerLength = 15.0!
        Min3.MarkerStyle = Dundas.Gauges.WinControl.MarkerStyle.Wedge
        Min3.Name = "Min"
        Min3.Type = Dundas.Gauges.WinControl.CircularPointerType.Marker
        Min3.ValueSource = "Default.Min"
        Min3.Width = 8.0!
        Max3.MarkerLength = 15.0!
        Max3.MarkerStyle = Dundas.Gauges.WinControl.MarkerStyle.Wedge
        Max3.Name = "Max"
        Max3.Type = Dundas.Gauges.WinControl.CircularPointerType.Marker
        Max3.ValueSource = "Default.Max"
        Max3.Width = 8.0!
        Average3.MarkerLength = 15.0!
        Average3.MarkerStyle = Dundas.Gauges.WinControl.MarkerStyle.Wedge
        Average3.Name = "Average"
        Average3.Type = Dundas.Gauges.WinControl.CircularPointerType.Marker
        Average3.ValueSource = "Default.Average"
        Average3.Width = 8.0!
        CircularGauge1.Pointers.Add(Default1)
        CircularGauge1.Pointers.Add(Min3)
        CircularGauge1.Pointers.Add(Max3)
        CircularGauge1.Pointers.Add(Average3)
        Default3.BorderWidth = 0
        Default3.DistanceFromScale = 5.0!
        Default3.EndValue = 500
        Default3.EndWidth = 20.0!
        Default3.FillColor = System.Drawing.Color.Red
        Default3.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Default3.Name = "Default"
        Default3.Placement = Dundas.Gauges.WinControl.Placement.Cross
        Default3.StartValue = 0
        Default3.StartWidth = 20.0!
        CircularGauge1.Ranges.Add(Default3)
        Default4.FillColor = System.Drawing.Color.White
        Default4.Interval = 500
        Default4.LabelStyle.DistanceFromScale = 5.0!
        Default4.LabelStyle.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Default4.LabelStyle.RotateLabels = False
        Default4.LabelStyle.TextColor = System.Drawing.Color.White
        Default4.MajorTickMark.BorderWidth = 0
        Default4.MajorTickMark.Length = 15.0!
        Default4.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Rectangle
        Default4.MajorTickMark.Width = 10.0!
        Default4.Maximum = 3000
        Default4.MinorTickMark.Length = 10.0!
        Default4.Name = "Default"
        Default4.Radius = 40.0!
        Default4.StartAngle = 30.0!
        Default4.SweepAngle = 300.0!
        Default4.Width = 0.0!
        CircularGauge1.Scales.Add(Default4)
        CircularGauge1.Size.Height = 80.0!
        CircularGauge1.Size.Width = 85.0!
        Me.FanGauge2.CircularGauges.Add(CircularGauge1)
        Me.FanGauge2.InternalBackgroundPaint = False
        RPM2.BackColor = System.Drawing.Color.Empty
        RPM2.BackGradientEndColor = System.Drawing.Color.Empty
        RPM2.Font = New System.Drawing.Font("Arial", 9.75!)
        RPM2.Location.X = 35.0!
        RPM2.Location.Y = 58.0!
        RPM2.Name = "RPM"
        RPM2.Parent = "CircularGauges.Default"
        RPM2.Size.Height = 14.0!
        RPM2.Size.Width = 30.0!
        RPM2.Text = "RPM"
        RPM2.TextAlignment = System.Drawing.ContentAlignment.TopCenter
        RPM2.TextColor = System.Drawing.Color.White
        Me.FanGauge2.Labels.Add(RPM2)
        Me.FanGauge2.Location = New System.Drawing.Point(234, 3)
        Me.FanGauge2.Name = "FanGauge2"
        Current.BackColor = System.Drawing.Color.Transparent
        Current.BackGradientEndColor = System.Drawing.Color.Empty
        Current.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Current.BorderColor = System.Drawing.Color.Empty
        Current.BorderWidth = 0
        Current.DecimalColor = System.Drawing.Color.Orange
        Current.Decimals = 0
        Current.DigitColor = System.Drawing.Color.Orange
        Current.Digits = 4
        Current.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Current.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Current.Location.X = 2.0!
        Current.Location.Y = 66.99998!
        Current.Name = "Current"
        Current.Parent = ""
        Current.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        Current.Size.Height = 35.0!
        Current.Size.Width = 52.0!
        Current.ValueSource = "Default"
        Min1.BackColor = System.Drawing.Color.Transparent
        Min1.BackGradientEndColor = System.Drawing.Color.Empty
        Min1.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Min1.BorderColor = System.Drawing.Color.Empty
        Min1.DecimalColor = System.Drawing.Color.Orange
        Min1.Decimals = 0
        Min1.DigitColor = System.Drawing.Color.Orange
        Min1.Digits = 4
        Min1.LedDimColor = System.Drawing.Color.Empty
        Min1.Location.X = 2.0!
        Min1.Location.Y = 20.74074!
        Min1.Name = "Min"
        Min1.Parent = ""
        Min1.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        Min1.Size.Height = 20.0!
        Min1.Size.Width = 52.0!
        Min1.ValueSource = "Default.Min"
        Max1.BackColor = System.Drawing.Color.Transparent
        Max1.BackGradientEndColor = System.Drawing.Color.Empty
        Max1.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Max1.BorderColor = System.Drawing.Color.Empty
        Max1.DecimalColor = System.Drawing.Color.Orange
        Max1.Decimals = 0
        Max1.DigitColor = System.Drawing.Color.Orange
        Max1.Digits = 4
        Max1.LedDimColor = System.Drawing.Color.Empty
        Max1.Location.X = 2.0!
        Max1.Location.Y = 35.0!
        Max1.Name = "Max"
        Max1.Parent = ""
        Max1.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        Max1.Size.Height = 20.0!
        Max1.Size.Width = 52.0!
        Max1.ValueSource = "Default.Max"
        Average.BackColor = System.Drawing.Color.Empty
        Average.BackGradientEndColor = System.Drawing.Color.Empty
        Average.BorderColor = System.Drawing.Color.Empty
        Average.DecimalColor = System.Drawing.Color.Orange
        Average.Decimals = 0
        Average.DigitColor = System.Drawing.Color.Orange
        Average.Digits = 4
        Average.LedDimColor = System.Drawing.Color.Empty
        Average.Location.X = 2.0!
        Average.Location.Y = 50.0!
        Average.Name = "Average"
        Average.Parent = ""
        Average.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        Average.Size.Height = 20.0!
        Average.Size.Width = 52.0!
        Average.ValueSource = "Default.Average"
        Caption.BackColor = System.Drawing.Color.Empty
        Caption.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Caption.BorderWidth = 0
        Caption.DecimalColor = System.Drawing.Color.Orange
        Caption.DigitColor = System.Drawing.Color.Orange
        Caption.Digits = 20
        Caption.LedDimColor = System.Drawing.Color.Empty
        Caption.Location.X = 4.999999!
        Caption.Location.Y = 4.999999!
        Caption.Name = "Caption"
        Caption.Parent = ""
        Caption.SeparatorColor = System.Drawing.Color.Orange
        Caption.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        Caption.Size.Height = 15.0!
        Caption.Size.Width = 90.0!
        Me.FanGauge2.NumericIndicators.Add(Current)
        Me.FanGauge2.NumericIndicators.Add(Min1)
        Me.FanGauge2.NumericIndicators.Add(Max1)
        Me.FanGauge2.NumericIndicators.Add(Average)
        Me.FanGauge2.NumericIndicators.Add(Caption)
        Me.FanGauge2.Size = New System.Drawing.Size(225, 120)
        StateIndicator1.FillColor = System.Drawing.Color.Empty
        StateIndicator1.FillGradientEndColor = System.Drawing.Color.Empty
        StateIndicator1.Location.X = 45.0!
        StateIndicator1.Location.Y = 75.0!
        StateIndicator1.Name = "StateIndicator1"
        StateIndicator1.Parent = "CircularGauges.Default"
        StateIndicator1.Size.Height = 10.0!
        StateIndicator1.Size.Width = 10.0!
        State1.EndValue = 800
        State1.FillGradientEndColor = System.Drawing.Color.Red
        State1.Name = "State1"
        State1.StartValue = 0
        State2.EndValue = 1000
        State2.FillColor = System.Drawing.Color.Yellow
        State2.FillGradientEndColor = System.Drawing.Color.LightGoldenrodYellow
        State2.Name = "State2"
        State2.StartValue = 801
        StateIndicator1.States.Add(State1)
        StateIndicator1.States.Add(State2)
        StateIndicator1.ValueSource = "Default"
        StateIndicator1.Visible = False
        Me.FanGauge2.StateIndicators.Add(StateIndicator1)
        Me.FanGauge2.TabIndex = 13
        Max2.BaseValueName = "Default"
        Max2.Name = "Max"
        Max2.Period = 1
        Min2.BaseValueName = "Default"
        Min2.Name = "Min"
        Min2.Period = 1
        RateOfChange.BaseValueName = "Default"
        RateOfChange.Name = "RateOfChange"
        RateOfChange.RateOfChangePeriod = 1
        Average1.BaseValueName = "Default"
        Average1.Name = "Average"
        Default5.CalculatedValues.Add(Max2)
        Default5.CalculatedValues.Add(Min2)
        Default5.CalculatedValues.Add(RateOfChange)
        Default5.CalculatedValues.Add(Average1)
        Default5.HistoryDepth = 1000
        Default5.HistoryDepthType = Dundas.Gauges.WinControl.DurationType.Count
        Default5.Name = "Default"
        Me.FanGauge2.Values.Add(Default5)
        '
        'FanGauge1
        '
        Me.FanGauge1.AutoLayout = False
        Me.FanGauge1.BackColor = System.Drawing.Color.Transparent
        Me.FanGauge1.BackFrame.BackColor = System.Drawing.Color.Empty
        Me.FanGauge1.BackFrame.BackGradientEndColor = System.Drawing.Color.Empty
        Me.FanGauge1.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.FanGauge1.BackFrame.BorderColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.FanGauge1.BackFrame.BorderWidth = 2
        Me.FanGauge1.BackFrame.FrameColor = System.Drawing.Color.Empty
        Me.FanGauge1.BackFrame.FrameGradientEndColor = System.Drawing.Color.Empty
        Me.FanGauge1.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.FanGauge1.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.RoundedRectangular
        Me.FanGauge1.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        Me.FanGauge1.BackFrame.FrameWidth = 0.0!
        CircularGauge2.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer))
        CircularGauge2.BackFrame.BackGradientEndColor = System.Drawing.Color.Black
        CircularGauge2.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularGauge2.BackFrame.BorderWidth = 2
        CircularGauge2.BackFrame.FrameColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer))
        CircularGauge2.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        CircularGauge2.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        CircularGauge2.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        CircularGauge2.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge2.BackFrame.FrameWidth = 6.0!
        CircularGauge2.Location.X = 35.0!
        CircularGauge2.Location.Y = 18.0!
        CircularGauge2.Name = "Default"
        CircularGauge2.PivotPoint.X = 50.0!
        CircularGauge2.PivotPoint.Y = 50.0!
        Default6.CapReflection = True
        Default6.CapWidth = 30.0!
        Default6.Name = "Default"
        Default6.ValueSource = "Default"
        Default6.Width = 8.0!
        Min4.BarStart = Dundas.Gauges.WinControl.BarStart.ScaleStart
        Min4.MarkerLength = 15.0!
        Min4.MarkerStyle = Dundas.Gauges.WinControl.MarkerStyle.Wedge
        Min4.Name = "Min"
        Min4.Type = Dundas.Gauges.WinControl.CircularPointerType.Marker
        Min4.ValueSource = "Default.Min"
        Min4.Width = 8.0!
        Max4.MarkerLength = 15.0!
        Max4.MarkerStyle = Dundas.Gauges.WinControl.MarkerStyle.Wedge
        Max4.Name = "Max"
        Max4.Type = Dundas.Gauges.WinControl.CircularPointerType.Marker
        Max4.ValueSource = "Default.Max"
        Max4.Width = 8.0!
        Average4.MarkerLength = 15.0!
        Average4.MarkerStyle = Dundas.Gauges.WinControl.MarkerStyle.Wedge
        Average4.Name = "Average"
        Average4.Type = Dundas.Gauges.WinControl.CircularPointerType.Marker
        Average4.ValueSource = "Default.Average"
        Average4.Width = 8.0!
        CircularGauge2.Pointers.Add(Default6)
        CircularGauge2.Pointers.Add(Min4)
        CircularGauge2.Pointers.Add(Max4)
        CircularGauge2.Pointers.Add(Average4)
        Default7.BorderWidth = 0
        Default7.DistanceFromScale = 5.0!
        Default7.EndValue = 500
        Default7.EndWidth = 20.0!
        Default7.FillColor = System.Drawing.Color.Red
        Default7.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Default7.Name = "Default"
        Default7.Placement = Dundas.Gauges.WinControl.Placement.Cross
        Default7.StartValue = 0
        Default7.StartWidth = 20.0!
        CircularGauge2.Ranges.Add(Default7)
        Default8.FillColor = System.Drawing.Color.White
        Default8.Interval = 500
        Default8.LabelStyle.DistanceFromScale = 5.0!
        Default8.LabelStyle.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Default8.LabelStyle.RotateLabels = False
        Default8.LabelStyle.TextColor = System.Drawing.Color.White
        Default8.MajorTickMark.BorderWidth = 0
        Default8.MajorTickMark.Length = 15.0!
        Default8.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Rectangle
        Default8.MajorTickMark.Width = 10.0!
        Default8.Maximum = 3000
        Default8.MinorTickMark.Length = 10.0!
        Default8.Name = "Default"
        Default8.Radius = 40.0!
        Default8.StartAngle = 30.0!
        Default8.SweepAngle = 300.0!
        Default8.Width = 0.0!
        CircularGauge2.Scales.Add(Default8)
        CircularGauge2.Size.Height = 80.0!
        CircularGauge2.Size.Width = 85.0!
        Me.FanGauge1.CircularGauges.Add(CircularGauge2)
        Me.FanGauge1.InternalBackgroundPaint = False
        RPM4.BackColor = System.Drawing.Color.Empty
        RPM4.BackGradientEndColor = System.Drawing.Color.Empty
        RPM4.Font = New System.Drawing.Font("Arial", 9.75!)
        RPM4.Location.X = 35.0!
        RPM4.Location.Y = 58.0!
        RPM4.Name = "RPM"
        RPM4.Parent = "CircularGauges.Default"
        RPM4.Size.Height = 14.0!
        RPM4.Size.Width = 30.0!
        RPM4.Text = "RPM"
        RPM4.TextAlignment = System.Drawing.ContentAlignment.TopCenter
        RPM4.TextColor = System.Drawing.Color.White
        Me.FanGauge1.Labels.Add(RPM4)
        Me.FanGauge1.Location = New System.Drawing.Point(3, 3)
        Me.FanGauge1.Name = "FanGauge1"
        Current1.BackColor = System.Drawing.Color.Transparent
        Current1.BackGradientEndColor = System.Drawing.Color.Empty
        Current1.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Current1.BorderColor = System.Drawing.Color.Empty
        Current1.BorderWidth = 0
        Current1.DecimalColor = System.Drawing.Color.Orange
        Current1.Decimals = 0
        Current1.DigitColor = System.Drawing.Color.Orange
        Current1.Digits = 4
        Current1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Current1.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Current1.Location.X = 2.0!
        Current1.Location.Y = 66.99998!
        Current1.Name = "Current"
        Current1.Parent = ""
        Current1.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        Current1.Size.Height = 35.0!
        Current1.Size.Width = 52.0!
        Current1.ValueSource = "Default"
        Min5.BackColor = System.Drawing.Color.Transparent
        Min5.BackGradientEndColor = System.Drawing.Color.Empty
        Min5.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Min5.BorderColor = System.Drawing.Color.Empty
        Min5.DecimalColor = System.Drawing.Color.Orange
        Min5.Decimals = 0
        Min5.DigitColor = System.Drawing.Color.Orange
        Min5.Digits = 4
        Min5.LedDimColor = System.Drawing.Color.Empty
        Min5.Location.X = 2.0!
        Min5.Location.Y = 20.74074!
        Min5.Name = "Min"
        Min5.Parent = ""
        Min5.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        Min5.Size.Height = 20.0!
        Min5.Size.Width = 52.0!
        Min5.ValueSource = "Default.Min"
        Max5.BackColor = System.Drawing.Color.Transparent
        Max5.BackGradientEndColor = System.Drawing.Color.Empty
        Max5.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Max5.BorderColor = System.Drawing.Color.Empty
        Max5.DecimalColor = System.Drawing.Color.Orange
        Max5.Decimals = 0
        Max5.DigitColor = System.Drawing.Color.Orange
        Max5.Digits = 4
        Max5.LedDimColor = System.Drawing.Color.Empty
        Max5.Location.X = 2.0!
        Max5.Location.Y = 35.0!
        Max5.Name = "Max"
        Max5.Parent = ""
        Max5.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        Max5.Size.Height = 20.0!
        Max5.Size.Width = 52.0!
        Max5.ValueSource = "Default.Max"
        Average5.BackColor = System.Drawing.Color.Empty
        Average5.BackGradientEndColor = System.Drawing.Color.Empty
        Average5.BorderColor = System.Drawing.Color.Empty
        Average5.DecimalColor = System.Drawing.Color.Orange
        Average5.Decimals = 0
        Average5.DigitColor = System.Drawing.Color.Orange
        Average5.Digits = 4
        Average5.LedDimColor = System.Drawing.Color.Empty
        Average5.Location.X = 2.0!
        Average5.Location.Y = 50.0!
        Average5.Name = "Average"
        Average5.Parent = ""
        Average5.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        Average5.Size.Height = 20.0!
        Average5.Size.Width = 52.0!
        Average5.ValueSource = "Default.Average"
        Caption1.BackColor = System.Drawing.Color.Empty
        Caption1.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Caption1.BorderWidth = 0
        Caption1.DecimalColor = System.Drawing.Color.Orange
        Caption1.DigitColor = System.Drawing.Color.Orange
        Caption1.Digits = 20
        Caption1.LedDimColor = System.Drawing.Color.Empty
        Caption1.Location.X = 4.999999!
        Caption1.Location.Y = 4.999999!
        Caption1.Name = "Caption"
        Caption1.Parent = ""
        Caption1.SeparatorColor = System.Drawing.Color.Orange
        Caption1.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        Caption1.Size.Height = 15.0!
        Caption1.Size.Width = 90.0!
        Me.FanGauge1.NumericIndicators.Add(Current1)
        Me.FanGauge1.NumericIndicators.Add(Min5)
        Me.FanGauge1.NumericIndicators.Add(Max5)
        Me.FanGauge1.NumericIndicators.Add(Average5)
        Me.FanGauge1.NumericIndicators.Add(Caption1)
        Me.FanGauge1.Size = New System.Drawing.Size(225, 120)
        StateIndicator11.FillColor = System.Drawing.Color.Empty
        StateIndicator11.FillGradientEndColor = System.Drawing.Color.Empty
        StateIndicator11.Location.X = 45.0!
        StateIndicator11.Location.Y = 75.0!
        StateIndicator11.Name = "StateIndicator1"
        StateIndicator11.Parent = "CircularGauges.Default"
        StateIndicator11.Size.Height = 10.0!
        StateIndicator11.Size.Width = 10.0!
        State3.EndValue = 800
        State3.FillGradientEndColor = System.Drawing.Color.Red
        State3.Name = "State1"
        State3.StartValue = 0
        State4.EndValue = 1000
        State4.FillColor = System.Drawing.Color.Yellow
        State4.FillGradientEndColor = System.Drawing.Color.LightGoldenrodYellow
        State4.Name = "State2"
        State4.StartValue = 801
        StateIndicator11.States.Add(State3)
        StateIndicator11.States.Add(State4)
        StateIndicator11.ValueSource = "Default"
        StateIndicator11.Visible = False
        Me.FanGauge1.StateIndicators.Add(StateIndicator11)
        Me.FanGauge1.TabIndex = 12
        Max6.BaseValueName = "Default"
        Max6.Name = "Max"
        Max6.Period = 1
        Min6.BaseValueName = "Default"
        Min6.Name = "Min"
        Min6.Period = 1
        RateOfChange2.BaseValueName = "Default"
        RateOfChange2.Name = "RateOfChange"
        RateOfChange2.RateOfChangePeriod = 1
        Average6.BaseValueName = "Default"
        Average6.Name = "Average"
        Default9.CalculatedValues.Add(Max6)
        Default9.CalculatedValues.Add(Min6)
        Default9.CalculatedValues.Add(RateOfChange2)
        Default9.CalculatedValues.Add(Average6)
        Default9.HistoryDepth = 1000
        Default9.HistoryDepthType = Dundas.Gauges.WinControl.DurationType.Count
        Default9.Name = "Default"
        Me.FanGauge1.Values.Add(Default9)
        '
        'PanelTemperature
        '
        Me.PanelTemperature.BackColor = System.Drawing.Color.DimGray
        Me.PanelTemperature.Controls.Add(Me.TempGauge2)
        Me.PanelTemperature.Controls.Add(Me.TempGauge1)
        Me.PanelTemperature.Controls.Add(Me.FanGauge1)
        Me.PanelTemperature.Controls.Add(Me.FanGauge2)
        Me.PanelTemperature.Location = New System.Drawing.Point(513, 79)
        Me.PanelTemperature.Name = "PanelTemperature"
        Me.PanelTemperature.Size = New System.Drawing.Size(237, 118)
        Me.PanelTemperature.TabIndex = 13
        '
        'TempGauge2
        '
        Me.TempGauge2.AutoLayout = False
        Me.TempGauge2.BackColor = System.Drawing.Color.Transparent
        Me.TempGauge2.BackFrame.BackColor = System.Drawing.Color.Transparent
        Me.TempGauge2.BackFrame.BackGradientEndColor = System.Drawing.Color.Black
        Me.TempGauge2.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.TempGauge2.BackFrame.BorderColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.TempGauge2.BackFrame.BorderWidth = 2
        Me.TempGauge2.BackFrame.FrameColor = System.Drawing.Color.Transparent
        Me.TempGauge2.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.TempGauge2.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.TempGauge2.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.RoundedRectangular
        Me.TempGauge2.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.TempGauge2.BackFrame.FrameWidth = 1.0!
        Me.TempGauge2.InternalBackgroundPaint = False
        LinearGauge1.BackFrame.BorderColor = System.Drawing.Color.Transparent
        LinearGauge1.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        LinearGauge1.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        LinearGauge1.BackFrame.FrameWidth = 0.0!
        LinearGauge1.Location.X = 2.0!
        LinearGauge1.Location.Y = 70.0!
        LinearGauge1.Name = "Default"
        Positive1.DistanceFromScale = 0.0!
        Positive1.EndValue = 10
        Positive1.EndWidth = 15.0!
        Positive1.FillColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Positive1.Name = "Positive"
        Positive1.Placement = Dundas.Gauges.WinControl.Placement.Cross
        Positive1.StartValue = 0
        Positive1.StartWidth = 15.0!
        Negative1.DistanceFromScale = 0.0!
        Negative1.EndValue = 0
        Negative1.FillColor = System.Drawing.Color.Blue
        Negative1.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Negative1.Name = "Negative"
        Negative1.Placement = Dundas.Gauges.WinControl.Placement.Cross
        Negative1.StartValue = -10
        LinearGauge1.Ranges.Add(Positive1)
        LinearGauge1.Ranges.Add(Negative1)
        LinearGauge1.Size.Height = 30.0!
        LinearGauge1.Size.Width = 96.0!
        Me.TempGauge2.LinearGauges.Add(LinearGauge1)
        Me.TempGauge2.Location = New System.Drawing.Point(235, 3)
        Me.TempGauge2.Name = "TempGauge2"
        InitializeGraphsAndSettings()
        InitializeMenuAndSystemInfo()
        InitializeFanSetup()
        InitializeLayout()
    End Sub

End Class
