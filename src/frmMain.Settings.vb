Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Module Wide Declarations"

#End Region

#Region "Control definitions and Form Code"

    ''' <summary>
    ''' Shows the current RunningMode on the mode knob. Every label is first dimmed and then only
    ''' the one matching the mode is lit, so one label is highlighted for the user, silent or
    ''' performance mode, and none for any other value.
    ''' </summary>
    Private Sub UpdateKnob()

        Try
            'There are three running mode settings in the interface knob

            'Running Mode

            ModeKnob.Labels("Performance").TextColor = myGraphics.ColorScheme.Knob.TextDimmed.Color

            ModeKnob.Labels("Silent").TextColor = myGraphics.ColorScheme.Knob.TextDimmed.Color

            ModeKnob.Labels("User").TextColor = myGraphics.ColorScheme.Knob.TextDimmed.Color

            ' The three plain labels beside the knob follow the same dim-then-light pattern with
            ' DimGray and White, so they stay in step with the knob labels.
            LabelExtreme.ForeColor = Color.DimGray
            LabelSilent.ForeColor = Color.DimGray
            LabelUser.ForeColor = Color.DimGray

            'Check for current state
            Select Case myRENSAZO.Software.RunningMode

                Case MODE_USER
                    ModeKnob.Labels("User").TextColor = myGraphics.ColorScheme.Knob.Text.Color

                    LabelUser.ForeColor = Color.White

                Case MODE_SILENT
                    ModeKnob.Labels("Silent").TextColor = myGraphics.ColorScheme.Knob.Text.Color
                    LabelSilent.ForeColor = Color.White

                Case MODE_PERFORMANCE
                    ModeKnob.Labels("Performance").TextColor = myGraphics.ColorScheme.Knob.Text.Color
                    LabelExtreme.ForeColor = Color.White

            End Select

            ' Both the pointer and the knob are set to the mode number itself, so the gauge
            ' position and the stored mode agree. ModeKnob_PointerPositionChange reads the knob
            ' back through CInt, so each mode constant must be a whole position on the knob.
            ModeKnob.CircularGauges("Default").Pointers("Default").Value = myRENSAZO.Software.RunningMode
            ModeKnob.CircularGauges("Default").Knobs("Default").Value = myRENSAZO.Software.RunningMode

            ' The settings are marked as changed on every call, even when the mode is the same as
            ' before.
            SettingsChanged = True

        Catch ex As Exception

            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)

        End Try


    End Sub

    ''' <summary>
    ''' Writes the whole myRENSAZO object graph to settings.rensazo with BinaryFormatter.
    ''' LoadMySettings reads the same file back, so every type reachable from myRENSAZO must stay
    ''' serializable and keep a compatible shape.
    ''' </summary>
    Private Sub SaveMySettings()
        Try
            ' FileMode.Create replaces an existing file or makes a new one. The relative name
            ' resolves against the process's current directory, which need not be the program
            ' folder.
            Using myFileStream As New FileStream("settings.rensazo", FileMode.Create)
                Dim myBinaryFormatter As New BinaryFormatter()
                myBinaryFormatter.Serialize(myFileStream, myRENSAZO)
            End Using
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces myRENSAZO with the object stored in settings.rensazo. Any exception here leads to
    ''' LoadFactoryDefaults, so a first run with no settings file takes the defaults path.
    ''' </summary>
    Private Sub LoadMySettings()
        Try
            ' FileMode.Open throws when the file does not exist, and the Catch below turns that
            ' into a load of defaults.
            Using myFileStream As New FileStream("settings.rensazo", FileMode.Open)
                Dim myBinaryFormatter As New BinaryFormatter()
                ' Deserialize returns Object, and the implicit conversion replaces the whole
                ' myRENSAZO reference, so any value set on the previous object before this call is
                ' dropped.
                myRENSAZO = myBinaryFormatter.Deserialize(myFileStream)
            End Using
        Catch ex As Exception
            ' LoadFactoryDefaults writes into the existing myRENSAZO, so this path relies on that
            ' object and its Fan and Temperature arrays being in place already.
            LoadFactoryDefaults()

        End Try
    End Sub

    ''' <summary>
    ''' Fills myRENSAZO with starting values. When the OEM key reads 0, which is also the fallback
    ''' passed to GetInteger, fixed values are used. Any other value takes each setting from the ini
    ''' file, with the given fallback per key.
    ''' </summary>
    Private Sub LoadFactoryDefaults()

        Dim i As Integer
        Dim k As Integer

        If 0 = objIniFile.GetInteger("OEM", "OEM", 0) Then
            myRENSAZO.Software.ConvertToFahrenheit = False

            ' This loop sets only index 1, so Fan(2) gets only its name further down.
            For i = 1 To 1

                myRENSAZO.Fan(i).Alarm.Enabled = False
                ' With Threshold 200 and Delay 50, CheckAlarmSettings warns once the first fan
                ' reads below 200 - 50 = 150.
                myRENSAZO.Fan(i).Alarm.Threshold = 200
                myRENSAZO.Fan(i).Alarm.Delay = 50
                myRENSAZO.Fan(i).Regulation.ConstantValue = 50
                myRENSAZO.Fan(i).Regulation.AutoControl = False
                myRENSAZO.Fan(i).Regulation.P = 0
                myRENSAZO.Fan(i).Regulation.I = 0
                myRENSAZO.Fan(i).Regulation.D = 0
                myRENSAZO.Fan(i).Regulation.SensorInput = 50
                myRENSAZO.Fan(i).Regulation.Setpoint = 40
                If myRENSAZO.Software.ConvertToFahrenheit Then 'Convert to Fahrenheit
                    myRENSAZO.Fan(i).Regulation.Setpoint = myRENSAZO.Fan(i).Regulation.Setpoint * 1.8 + 32 'Celcius to Fahrenheit
                    myRENSAZO.Fan(i).Regulation.SensorInput = myRENSAZO.Fan(i).Regulation.SensorInput * 1.8 + 32
                End If
            Next

            For k = 1 To 1

                myRENSAZO.Temperature(k).Alarm.Enabled = False
                ' With Threshold 60 and Delay 5, CheckAlarmSettings warns once the first
                ' temperature gauge reads above 60 + 5 = 65.
                myRENSAZO.Temperature(k).Alarm.Threshold = 60
                myRENSAZO.Temperature(k).Alarm.Delay = 5
                myRENSAZO.Temperature(k).VisibleInSystemTray = True

                If myRENSAZO.Software.ConvertToFahrenheit Then 'Convert to Fahrenheit
                    myRENSAZO.Temperature(k).Alarm.Delay = myRENSAZO.Temperature(k).Alarm.Delay * 1.8 'Celcius to Fahrenheit
                    myRENSAZO.Temperature(k).Alarm.Threshold = myRENSAZO.Temperature(k).Alarm.Threshold * 1.8 + 32
                End If

            Next

            ' The fixed start state is the night skin and user mode, with no minimizing, no
            ' autostart and no logging.
            myRENSAZO.Software.SelectedSkin = SKIN_NIGHT

            myRENSAZO.Software.RunningMode = MODE_USER

            myRENSAZO.Software.RunMinimized = False
            myRENSAZO.Software.RunOnStartup = False

            myRENSAZO.Software.EnableLog = False

            myRENSAZO.Software.LogInterval = 1
            myRENSAZO.Software.Statistics = 1
            myRENSAZO.Software.LCDLEDDisplays.LCDActive = False
            ' The LCD and LED show arrays are filled for indexes 1 and 2, the same indexes that
            ' the checkbox handler writes.
            For i = 1 To 2
                myRENSAZO.Software.LCDLEDDisplays.LCDShow_Fan(i) = False
                myRENSAZO.Software.LCDLEDDisplays.LCDShow_Temp(i) = False
            Next
            myRENSAZO.Software.LCDLEDDisplays.LCDShow_User = False

            myRENSAZO.Software.LCDLEDDisplays.LEDActive = False
            For i = 1 To 2
                myRENSAZO.Software.LCDLEDDisplays.LEDShow(i) = False
            Next

            myRENSAZO.Software.LCDLEDDisplays.LCDText0_19 = "    Calvelin Inc.      "
            myRENSAZO.Software.LCDLEDDisplays.LCDText20_39 = "  ChillControl IV   "
            myRENSAZO.Software.LCDLEDDisplays.LCDBacklight = 100
            myRENSAZO.Software.LCDLEDDisplays.LCDContrast = 100

            myRENSAZO.Software.LCDLEDDisplays.LED_ColorR = 25
            myRENSAZO.Software.LCDLEDDisplays.LED_ColorG = 25
            myRENSAZO.Software.LCDLEDDisplays.LED_ColorB = 255

            ' Names are given for index 2 in both arrays as well, although the loops above stop at
            ' 1.
            myRENSAZO.Fan(1).Name = "FAN SPEED"
            myRENSAZO.Temperature(1).Name = "LIQUID TEMPERATURE"
            myRENSAZO.Fan(2).Name = "PUMP SPEED"
            myRENSAZO.Temperature(2).Name = "SOUND LEVEL"

        Else 'Load default settings from preferences.ini
            ' Only an exact match with SKIN_OCEAN selects that skin. Any other number falls back
            ' to SKIN_NIGHT, so SelectedSkin always holds one of the two skins that InitializeSkin
            ' draws.
            If SKIN_OCEAN = objIniFile.GetInteger("Layout", "LayoutSkin", SKIN_NIGHT) Then
                myRENSAZO.Software.SelectedSkin = SKIN_OCEAN
            Else
                myRENSAZO.Software.SelectedSkin = SKIN_NIGHT
            End If

            ' StartUpState is copied without a range check. A number that matches none of the mode
            ' constants leaves every knob label dimmed in UpdateKnob.
            myRENSAZO.Software.RunningMode = objIniFile.GetInteger("Layout", "StartUpState", 1)
            ' Any non-zero TemperatureScale turns Fahrenheit on. Values read below are stored as
            ' read, with no conversion step in this branch.
            If 0 = objIniFile.GetInteger("Layout", "TemperatureScale", 0) Then
                myRENSAZO.Software.ConvertToFahrenheit = False
            Else
                myRENSAZO.Software.ConvertToFahrenheit = True
            End If

            myRENSAZO.Fan(1).Name = objIniFile.GetString("FanSettings", "FanName1", "FAN SPEED")
            myRENSAZO.Fan(2).Name = objIniFile.GetString("FanSettings", "FanName2", "PUMP SPEED")
            myRENSAZO.Temperature(1).Name = objIniFile.GetString("SensorSettings", "SensorName1", "LIQUID TEMPERATURE")


            'FAN SETTINGS
            myRENSAZO.Fan(1).Alarm.Threshold = objIniFile.GetInteger("FanSettings", "FanAlarmOnThreshold1", 200)
            myRENSAZO.Fan(2).Alarm.Threshold = objIniFile.GetInteger("FanSettings", "FanAlarmOnThreshold2", 200)

            myRENSAZO.Fan(1).Alarm.Delay = objIniFile.GetInteger("FanSettings", "Fan1AlarmHysteresisValue", 50)
            myRENSAZO.Fan(2).Alarm.Delay = objIniFile.GetInteger("FanSettings", "Fan2AlarmHysteresisValue", 50)

            myRENSAZO.Fan(1).Alarm.Enabled = objIniFile.GetBoolean("FanSettings", "FanEnableSurveillance1", False)
            myRENSAZO.Fan(2).Alarm.Enabled = objIniFile.GetBoolean("FanSettings", "FanEnableSurveillance2", False)

            myRENSAZO.Fan(1).Regulation.SensorInput = objIniFile.GetInteger("FanSettings", "Fan1ConnectedToSensor ", 50)
            myRENSAZO.Fan(2).Regulation.SensorInput = objIniFile.GetInteger("FanSettings", "Fan2ConnectedToSensor ", 10)

            'SENSOR 1 SETTINGS
            myRENSAZO.Temperature(1).Alarm.Threshold = objIniFile.GetInteger("SensorSettings", "SensorAlarmOnThreshold1 ", 140)
            myRENSAZO.Temperature(1).Alarm.Delay = objIniFile.GetInteger("SensorSettings", "SensorAlarmHysteresisValue1 ", 4)
            myRENSAZO.Temperature(1).Alarm.Enabled = objIniFile.GetBoolean("SensorSettings", "SensorEnableSurveillance1 ", False)
            myRENSAZO.Temperature(1).VisibleInSystemTray = objIniFile.GetBoolean("RuntimeSettings", "Temperature1DisplayInTray ", True)

            ' The fallback 104 equals 40 * 1.8 + 32, just as the sensor threshold fallback 140
            ' equals 60 * 1.8 + 32. These are the fixed-branch values under the conversion formula
            ' used elsewhere.
            myRENSAZO.Fan(1).Regulation.Setpoint = objIniFile.GetInteger("SensorSettings", "Fan1UserSP", 104)

            'STARTUP SETTINGS
            myRENSAZO.Software.RunMinimized = objIniFile.GetBoolean("RuntimeSettings", "StartUpMinimized ", False)
            myRENSAZO.Software.RunOnStartup = objIniFile.GetBoolean("RuntimeSettings", "RunOnStartup ", False)


            'LOGGING SETTINGS
            myRENSAZO.Software.EnableLog = objIniFile.GetBoolean("RuntimeSettings", "EnableLog ", False)
            ' The ini fallback for LogInterval is 10, while the fixed branch uses 1.
            myRENSAZO.Software.LogInterval = objIniFile.GetInteger("RuntimeSettings", "LogFrequency ", 10)
            myRENSAZO.Software.Statistics = objIniFile.GetInteger("RuntimeSettings", "StatisticalCalculationTime ", 1)

            ' LEDNotify is set only in this branch. The fixed branch leaves whatever value the
            ' object already holds.
            myRENSAZO.Software.LCDLEDDisplays.LEDNotify = objIniFile.GetBoolean("LEDSettings", "EnableLEDNotification ", False)
            myRENSAZO.Software.LCDLEDDisplays.LEDActive = objIniFile.GetBoolean("LEDSettings", "CustomLED", False)
            'LED Color
            myRENSAZO.Software.LCDLEDDisplays.LED_ColorR = objIniFile.GetInteger("LEDSettings", "LEDRed", 25)
            myRENSAZO.Software.LCDLEDDisplays.LED_ColorG = objIniFile.GetInteger("LEDSettings", "LEDGreen", 25)
            myRENSAZO.Software.LCDLEDDisplays.LED_ColorB = objIniFile.GetInteger("LEDSettings", "LEDBlue", 255)

            ' Unlike the fixed branch, the LCD defaults to active with both fans, the first
            ' temperature and the custom name shown. LCDShow_Temp(2) and LEDShow are not read
            ' here.
            myRENSAZO.Software.LCDLEDDisplays.LCDActive = objIniFile.GetBoolean("DisplaySettings", "EnableLCDDisplay ", True)

            myRENSAZO.Software.LCDLEDDisplays.LCDShow_Fan(1) = objIniFile.GetBoolean("DisplaySettings", "ShowFan1 ", True)
            myRENSAZO.Software.LCDLEDDisplays.LCDShow_Fan(2) = objIniFile.GetBoolean("DisplaySettings", "ShowFan2 ", True)
            myRENSAZO.Software.LCDLEDDisplays.LCDShow_Temp(1) = objIniFile.GetBoolean("DisplaySettings", "ShowTemp1 ", True)
            myRENSAZO.Software.LCDLEDDisplays.LCDShow_User = objIniFile.GetBoolean("DisplaySettings", "ShowCustomName ", True)

            myRENSAZO.Software.LCDLEDDisplays.LCDText0_19 = objIniFile.GetString("DisplaySettings", "CustomTextLine1 ", "    OEM Text.       ")
            myRENSAZO.Software.LCDLEDDisplays.LCDText20_39 = objIniFile.GetString("DisplaySettings", "CustomTextLine2 ", "  ChillControl IV   ")
            myRENSAZO.Software.LCDLEDDisplays.LCDBacklight = objIniFile.GetInteger("DisplaySettings", "LCDBacklightValue  ", 100)
            myRENSAZO.Software.LCDLEDDisplays.LCDContrast = objIniFile.GetInteger("DisplaySettings", "LCDContrastValue ", 100)


        End If

        ' Both branches end with index 1 selected. The checkbox handler uses FanIndex and
        ' TemperatureIndex to pick which Fan and Temperature entry it changes.
        myRENSAZO.Software.FanIndex = 1
        myRENSAZO.Software.TemperatureIndex = 1


    End Sub

    ''' <summary>
    ''' Writes the sensor log only while EnableLog is set. With logging off, both cases do nothing,
    ''' including the header.
    ''' </summary>
    Private Sub WriteToLog(ByVal index As Integer)
        Try

            If myRENSAZO.Software.EnableLog Then

                Select Case index

                    Case LOG_HEADER
                        'Create LOG file
                        Dim dt As DateTime = DateTime.Now
                        ' Builds the name from local time as the year followed by month, day,
                        ' hour, minute and second, each padded to two digits, so 9:05:07 ends in
                        ' 090507.log and names sort by time. Each header call starts a new file,
                        ' and entries go to the name last set here.
                        myLogFile = dt.Year & IIf(dt.Month < 10, "0" & dt.Month, dt.Month) & _
                                    IIf(dt.Day < 10, "0" & dt.Day, dt.Day) & _
                                    IIf(dt.Hour < 10, "0" & dt.Hour, dt.Hour) & _
                                    IIf(dt.Minute < 10, "0" & dt.Minute, dt.Minute) & _
                                    IIf(dt.Second < 10, "0" & dt.Second, dt.Second) & _
                                    ".log"
                        ' False overwrites the file, giving a fresh log that starts with the
                        ' column titles. The columns follow the order that LOG_ENTRY writes.
                        My.Computer.FileSystem.WriteAllText(myLogFile, "Date" & vbTab & "   " & _
                                                            "Time" & vbTab & vbTab & _
                                                            "Liquid Temperature" & vbTab & _
                                                            "Noise" & vbTab & _
                                                            "Fan Speed" & vbTab & _
                                                            "Pump Speed" & vbCrLf, False)
                    Case LOG_ENTRY
                        ' Appends one tab-separated row: the time, TempGauge1 and TempGauge2 to
                        ' one decimal place, then FanGauge1 and FanGauge2 as whole numbers. The
                        ' extra tabs only line values up under the titles. myLogFile must already
                        ' hold a name from a LOG_HEADER call.
                        My.Computer.FileSystem.WriteAllText(myLogFile, DateTime.Now.ToLocalTime & _
                                                            vbTab & FormatNumber(TempGauge1.Values("Default").Value, 1) & _
                                                            vbTab & vbTab & vbTab & FormatNumber(TempGauge2.Values("Default").Value, 1) & _
                                                            vbTab & FormatNumber(FanGauge1.Values("Default").Value, 0) & _
                                                            vbTab & vbTab & FormatNumber(FanGauge2.Values("Default").Value, 0) & _
                                                            vbCrLf, True)

                End Select
            End If
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ''' <summary>
    ''' LOG_HEADER empties the file in myErrorLogFile, and LOG_ENTRY appends one line of local time,
    ''' a tab and the text. Any other index does nothing.
    ''' </summary>
    Private Sub WriteToErrorLog(ByVal index As Integer, text As String)
        Try
            Select Case index
                Case LOG_HEADER
                    'Start the ErrorLog afresh
                    My.Computer.FileSystem.WriteAllText(myErrorLogFile, "", False)
                Case LOG_ENTRY
                    My.Computer.FileSystem.WriteAllText(myErrorLogFile, DateTime.Now.ToLocalTime & vbTab & text & vbCrLf, True)
            End Select

        Catch ex As Exception
            ' NotifyMsg writes to this log first, so a log that cannot be written is not reported
            ' through it.
            Debug.Print("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Restores one group of defaults. Index 0 resets the first temperature alarm and the first
    ''' fan's regulation values, index 1 resets the first fan's alarm, and any other index changes
    ''' nothing.
    ''' </summary>
    Private Sub LoadDefaultSettings(ByVal index As Integer)
        Try

            Select Case index
                Case 0
                    Dim idx As Integer = 1
                    myRENSAZO.Temperature(idx).Alarm.Delay = 5
                    myRENSAZO.Temperature(idx).Alarm.Enabled = False
                    myRENSAZO.Temperature(idx).Alarm.Threshold = 60
                    myRENSAZO.Temperature(idx).VisibleInSystemTray = True
                    ' With Fahrenheit on, the threshold 60 becomes 60 * 1.8 + 32 = 140 and the
                    ' delay 5 becomes 9. The delay is added to the threshold in
                    ' CheckAlarmSettings, so it is scaled without the 32 offset.
                    If myRENSAZO.Software.ConvertToFahrenheit Then 'Convert to Fahrenheit
                        myRENSAZO.Temperature(idx).Alarm.Delay = myRENSAZO.Temperature(idx).Alarm.Delay * 1.8 'Celcius to Fahrenheit
                        myRENSAZO.Temperature(idx).Alarm.Threshold = myRENSAZO.Temperature(idx).Alarm.Threshold * 1.8 + 32
                    End If

                    Dim fanIdx As Integer = 1
                    myRENSAZO.Fan(fanIdx).Regulation.SensorInput = 50
                    myRENSAZO.Fan(fanIdx).Regulation.Setpoint = 40
                    ' The setpoint 40 becomes 104 and the sensor input 50 becomes 122.
                    If myRENSAZO.Software.ConvertToFahrenheit Then 'Convert to Fahrenheit
                        myRENSAZO.Fan(fanIdx).Regulation.Setpoint = myRENSAZO.Fan(fanIdx).Regulation.Setpoint * 1.8 + 32 'Celcius to Fahrenheit
                        myRENSAZO.Fan(fanIdx).Regulation.SensorInput = myRENSAZO.Fan(fanIdx).Regulation.SensorInput * 1.8 + 32
                    End If


                Case 1
                    Dim idx As Integer = 1
                    myRENSAZO.Fan(idx).Alarm.Delay = 50
                    myRENSAZO.Fan(idx).Alarm.Enabled = False
                    myRENSAZO.Fan(idx).Alarm.Threshold = 200
            End Select
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try

    End Sub

    ''' <summary>
    ''' Converts the stored temperature values and the TEMP_ limits in place, toward the unit that
    ''' ConvertToFahrenheit now names. It must run once per change of unit, because a second call
    ''' converts again, for example 40 to 104 and then to 219.2.
    ''' </summary>
    Private Sub ConvertTemperatureSettings()
        Dim i As Integer

        'When conversion is needed to Fahrenheit
        If myRENSAZO.Software.ConvertToFahrenheit Then
            'Convert to Fahrenheit
            'SETPOINTS
            For i = 1 To 1

                ' Points on the scale use F = C * 1.8 + 32, so a setpoint of 40 becomes 104.
                ' Alarm.Delay is a width added to the threshold, so it is only multiplied, and 5
                ' becomes 9.
                myRENSAZO.Fan(i).Regulation.Setpoint = myRENSAZO.Fan(i).Regulation.Setpoint * 1.8 + 32 'Celcius to Fahrenheit
                myRENSAZO.Temperature(i).Alarm.Threshold = myRENSAZO.Temperature(i).Alarm.Threshold * 1.8 + 32
                myRENSAZO.Temperature(i).Alarm.Delay = myRENSAZO.Temperature(i).Alarm.Delay * 1.8
                myRENSAZO.Fan(i).Regulation.SensorInput = myRENSAZO.Fan(i).Regulation.SensorInput * 1.8 + 32

                ' The range and display limits are rescaled in the same step, so they stay in the
                ' same unit as the values they bound.
                TEMP_ALARM_ON_HIGH = TEMP_ALARM_ON_HIGH * 1.8 + 32
                TEMP_ALARM_ON_LOW = TEMP_ALARM_ON_LOW * 1.8 + 32
                TEMP_ALARM_OFF_HIGH = TEMP_ALARM_OFF_HIGH * 1.8 + 32
                TEMP_ALARM_OFF_LOW = TEMP_ALARM_OFF_LOW * 1.8 + 32
                TEMP_SETPOINT_HIGH = TEMP_SETPOINT_HIGH * 1.8 + 32
                TEMP_SETPOINT_LOW = TEMP_SETPOINT_LOW * 1.8 + 32

                TEMP_SENSORINPUT_HIGH = TEMP_SENSORINPUT_HIGH * 1.8
                TEMP_SENSORINPUT_LOW = TEMP_SENSORINPUT_LOW * 1.8

                TEMP_HUD_LOW = TEMP_HUD_LOW * 1.8 + 32
                TEMP_HUD_CAUTION = TEMP_HUD_CAUTION * 1.8 + 32
                TEMP_HUD_WARNING = TEMP_HUD_WARNING * 1.8 + 32
                TEMP_HUD_HIGH = TEMP_HUD_HIGH * 1.8 + 32

            Next

            ' The unit labels beside the temperature fields are switched to match.
            labelAlarmOFF.Text = "°F"
            labelAlarmON.Text = "°F"
            labelSetpoint.Text = "°F"
            Label26.Text = "°F"


        Else 'Convert to Celcius
            For i = 1 To 1

                ' The reverse formula C = (F - 32) / 1.8 undoes the step above. A setpoint of 104
                ' gives (104 - 32) / 1.8 = 40, and a delay of 9 gives 5.
                myRENSAZO.Fan(i).Regulation.Setpoint = (myRENSAZO.Fan(i).Regulation.Setpoint - 32) / 1.8 'Fahrenheit to Celcius
                myRENSAZO.Temperature(i).Alarm.Threshold = (myRENSAZO.Temperature(i).Alarm.Threshold - 32) / 1.8
                myRENSAZO.Temperature(i).Alarm.Delay = myRENSAZO.Temperature(i).Alarm.Delay / 1.8
                myRENSAZO.Fan(i).Regulation.SensorInput = (myRENSAZO.Fan(i).Regulation.SensorInput - 32) / 1.8

                TEMP_ALARM_ON_HIGH = (TEMP_ALARM_ON_HIGH - 32) / 1.8
                TEMP_ALARM_ON_LOW = (TEMP_ALARM_ON_LOW - 32) / 1.8
                TEMP_ALARM_OFF_HIGH = (TEMP_ALARM_OFF_HIGH - 32) / 1.8
                TEMP_ALARM_OFF_LOW = (TEMP_ALARM_OFF_LOW - 32) / 1.8
                TEMP_SETPOINT_HIGH = (TEMP_SETPOINT_HIGH - 32) / 1.8
                TEMP_SETPOINT_LOW = (TEMP_SETPOINT_LOW - 32) / 1.8

                TEMP_SENSORINPUT_HIGH = TEMP_SENSORINPUT_HIGH / 1.8
                TEMP_SENSORINPUT_LOW = TEMP_SENSORINPUT_LOW / 1.8

                TEMP_HUD_LOW = (TEMP_HUD_LOW - 32) / 1.8
                TEMP_HUD_CAUTION = (TEMP_HUD_CAUTION - 32) / 1.8
                TEMP_HUD_WARNING = (TEMP_HUD_WARNING - 32) / 1.8
                TEMP_HUD_HIGH = (TEMP_HUD_HIGH - 32) / 1.8

            Next

            labelAlarmOFF.Text = "°C"
            labelAlarmON.Text = "°C"
            labelSetpoint.Text = "°C"
            Label26.Text = "°C"

        End If

        ' These run after the conversion, so they work with values already in the new unit.
        UpdateFanSettings()
        UpdateTempSettings()


    End Sub

    ''' <summary>
    ''' On each tick, exchanges data with the device, or calls ReadRandomData when myDebugBool is
    ''' set. It then checks alarms, updates the chart and updates the tray icons, in that order.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try

            'Send and receive data here
            If USB.hUSBDevice = 0 Then

                ' A zero hUSBDevice is treated as no connection. Outside debug mode the timer is
                ' stopped first, so further ticks cannot stack more message boxes. The form then
                ' closes, and Exit Sub skips the rest of the cycle.
                If Not myDebugBool Then
                    Timer1.Enabled = False 'Disable timer whilst the message is shown
                    ' The loop repeats the box until it returns Ok. With only an OK button, the
                    ' first return already ends it.
                    While MsgBox("Cannot connect to Chill Control device." & vbCr & "Check USB connection on device and" & vbCr & "restart the Chill Control Application", MsgBoxStyle.Exclamation, Me.Text) <> MsgBoxResult.Ok
                    End While
                    Me.Close()
                    Exit Sub

                Else
                    ReadRandomData()

                End If

            Else

                SendReceive(False)


            End If


            'Check for alarm thresholds here
            CheckAlarmSettings()

            'Update system temperature chart
            UpdateChart()

            UpdateSysTrayIcons()
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try

    End Sub

    ''' <summary>
    ''' Checks the first temperature and the first fan against their alarms and spaces out warnings
    ''' with msgcountdown. After a warning the counter is 1. The next four calls raise it to 2, 3, 4
    ''' and 5, with a reset to 0 at 5, and each of them exits early. Checking resumes on the fifth
    ''' call.
    ''' </summary>
    Private Sub CheckAlarmSettings()

        Try
            ' myShutDown is cleared at the start of every call, so it is False even on calls that
            ' the counter skips.
            myShutDown = False
            If msgcountdown > 0 Then
                msgcountdown = msgcountdown + 1
                If msgcountdown = 5 Then
                    msgcountdown = 0
                End If
                Exit Sub
            End If

            'Check of temp > aanpasbare alarmtemperatuur
            If TempGaugeCollection.Item(1).values("Default").Value > (myRENSAZO.Temperature(1).Alarm.Threshold + myRENSAZO.Temperature(1).Alarm.Delay) _
                And myRENSAZO.Temperature(1).Alarm.Enabled Then

                'Alarm

                NotifyMsg("Liquid Temperature has registered upper alarm limit.", My.Resources.iconWarning)
                ' The warning fires above Threshold + Delay, for example above 65 for 60 and 5.
                ' Setting the counter to 1 starts the pause described above.
                msgcountdown = msgcountdown + 1
                ' Leaving here means a temperature warning also skips the fan check on the same
                ' call.
                Exit Sub

            End If

            'Check fan speed < alarm limit
            If FanGaugeCollection.Item(1).Values("Default").Value < (myRENSAZO.Fan(1).Alarm.Threshold - myRENSAZO.Fan(1).Alarm.Delay) _
                And myRENSAZO.Fan(1).Alarm.Enabled Then

                ' The fan warning fires below Threshold - Delay, for example below 150 for 200 and
                ' 50, and starts the same pause.
                NotifyMsg("Fan Speed has gone below alarm limit.", My.Resources.iconWarning)
                msgcountdown = msgcountdown + 1
            End If

        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

#End Region
End Class
