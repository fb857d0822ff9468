' Copies the settings held in myRENSAZO into the main form's controls, gauges and charts, and
' reports any exception through NotifyMsg with the failing method's name.
' InitializeTemperatureUnit converts the shared temperature limits when Fahrenheit is chosen,
' relabels the units, and then calls UpdateFanSettings and UpdateTempSettings. Both of those
' redraw their panels and finish by calling UpdateDundasControls, so gauge captions and statistics
' windows follow every name or setting change. UpdateChart rebinds the charts to the gauges'
' recorded data and keeps only the last minute on the X axis.
Option Explicit On

Imports Dundas.Charting.WinControl
Imports Microsoft.Win32

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Helper Functions"

    ''' <summary>
    ''' Shows the active skin in the selector box, using the background color of the color scheme
    ''' currently loaded in myGraphics.
    ''' </summary>
    Private Sub InitializeSkinChangeBox()
        Try
            ' A skin value other than night or ocean only writes a debug line, so the box keeps
            ' its previous color and text.
            Select Case myRENSAZO.Software.SelectedSkin
                Case SKIN_NIGHT
                    SkinSelectBox.BackColor = myGraphics.ColorScheme.General.Background.Color
                    SkinSelectBox.Text = myNIGHT
                Case SKIN_OCEAN
                    SkinSelectBox.BackColor = myGraphics.ColorScheme.General.Background.Color
                    SkinSelectBox.Text = myOCEAN
                Case Else
                    Debug.Print("No such skin")
            End Select
        Catch ex As Exception
            ' Each method in this file reports failures this way, so an error shows a message
            ' naming the method and the method does not rethrow.
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ''' <summary>
    ''' Converts the shared temperature limits in place, so call it once per run; a second call with
    ''' Fahrenheit on would convert the already converted values again.
    ''' </summary>
    Private Sub InitializeTemperatureUnit()
        If myRENSAZO.Software.ConvertToFahrenheit Then
            ' Standard Celsius to Fahrenheit conversion, e.g. a limit of 40 becomes 40 * 1.8 + 32
            ' = 104.
            TEMP_ALARM_ON_HIGH = TEMP_ALARM_ON_HIGH * 1.8 + 32
            TEMP_ALARM_ON_LOW = TEMP_ALARM_ON_LOW * 1.8 + 32
            TEMP_ALARM_OFF_HIGH = TEMP_ALARM_OFF_HIGH * 1.8 + 32
            TEMP_ALARM_OFF_LOW = TEMP_ALARM_OFF_LOW * 1.8 + 32
            TEMP_SETPOINT_HIGH = TEMP_SETPOINT_HIGH * 1.8 + 32
            TEMP_SETPOINT_LOW = TEMP_SETPOINT_LOW * 1.8 + 32
            ' The sensor input limits are scaled by 1.8 with no +32 offset, so 10 becomes 18
            ' rather than 50.
            TEMP_SENSORINPUT_HIGH = TEMP_SENSORINPUT_HIGH * 1.8
            TEMP_SENSORINPUT_LOW = TEMP_SENSORINPUT_LOW * 1.8
            TEMP_HUD_LOW = TEMP_HUD_LOW * 1.8 + 32
            TEMP_HUD_CAUTION = TEMP_HUD_CAUTION * 1.8 + 32
            TEMP_HUD_WARNING = TEMP_HUD_WARNING * 1.8 + 32
            TEMP_HUD_HIGH = TEMP_HUD_HIGH * 1.8 + 32

            ' Only the unit captions change here; the numeric boxes are refilled by the two Update
            ' calls at the end.
            labelAlarmOFF.Text = "°F"
            labelAlarmON.Text = "°F"
            labelSetpoint.Text = "°F"
            Label26.Text = "°F"

        Else
            labelAlarmOFF.Text = "°C"
            labelAlarmON.Text = "°C"
            labelSetpoint.Text = "°C"
            Label26.Text = "°C"
        End If

        'refresh all info with updated value 
        UpdateFanSettings()
        ' Both panels must be redrawn after the conversion so their boxes and colors reflect the
        ' current settings.
        UpdateTempSettings()

    End Sub

    ''' <summary>
    ''' Pushes the software, LED and LCD settings into their controls; myTickmark maps each Boolean
    ''' to the checkbox image. An exception part way stops the copy, so the controls after it keep
    ''' their old contents.
    ''' </summary>
    Private Sub UpdateSoftwareSettings()
        Try
            'software
            myCheckBox_Fahrenheit.Image = myTickmark(myRENSAZO.Software.ConvertToFahrenheit)
            myCheckBox_Minimized.Image = myTickmark(myRENSAZO.Software.RunMinimized)
            myCheckBox_Startup.Image = myTickmark(myRENSAZO.Software.RunOnStartup)
            myCheckBox_EnableLog.Image = myTickmark(myRENSAZO.Software.EnableLog)
            ' Numbers are shown with CStr, so the text uses the current culture's number format.
            myNumericUpDownTextBox_LogInterval.Text = CStr(myRENSAZO.Software.LogInterval)
            myNumericUpDownTextBox_Statistics.Text = CStr(myRENSAZO.Software.Statistics)

            'LED
            myCheckBox_EnableLED.Image = myTickmark(myRENSAZO.Software.LCDLEDDisplays.LEDActive)
            myNumericUpDownTextBox_ColorR.Text = CStr(myRENSAZO.Software.LCDLEDDisplays.LED_ColorR)
            myNumericUpDownTextBox_ColorG.Text = CStr(myRENSAZO.Software.LCDLEDDisplays.LED_ColorG)
            myNumericUpDownTextBox_ColorB.Text = CStr(myRENSAZO.Software.LCDLEDDisplays.LED_ColorB)

            'LCD
            myNumericUpDownTextBox_LCDBacklight.Text = CStr(myRENSAZO.Software.LCDLEDDisplays.LCDBacklight)
            myNumericUpDownTextBox_LCDContrast.Text = CStr(myRENSAZO.Software.LCDLEDDisplays.LCDContrast)
            myTextBox_LCDUser.Text = myRENSAZO.Software.LCDLEDDisplays.LCDText0_19
            myTextBox_LCDUser2.Text = myRENSAZO.Software.LCDLEDDisplays.LCDText20_39

            myCheckBox_EnableLCD.Image = myTickmark(myRENSAZO.Software.LCDLEDDisplays.LCDActive)
            ' The fan and temperature show flags are indexed from 1, matching the Fan and
            ' Temperature collections used elsewhere in this file.
            myCheckBox_LCDF1.Image = myTickmark(myRENSAZO.Software.LCDLEDDisplays.LCDShow_Fan(1))
            myCheckBox_LCDF2.Image = myTickmark(myRENSAZO.Software.LCDLEDDisplays.LCDShow_Fan(2))
            myCheckBox_LCDT1.Image = myTickmark(myRENSAZO.Software.LCDLEDDisplays.LCDShow_Temp(1))
            myCheckBox_LCDT2.Image = myTickmark(myRENSAZO.Software.LCDLEDDisplays.LCDShow_Temp(2))

            myCheckBox_LCDUser.Image = myTickmark(myRENSAZO.Software.LCDLEDDisplays.LCDShow_User)

        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ''' <summary>
    ''' Paints a 230 x 20 strip into PictureBox_LEDColor that previews the LED color.
    ''' </summary>
    Private Sub UpdateLEDColor()
        Try
            ' The grey brush (128, 128, 128) is used when LEDActive is true; otherwise the strip
            ' shows the configured RGB color from brush2.
            Dim brush As New SolidBrush(Color.FromArgb(255, 128, 128, 128))
            ' Color.FromArgb throws if any of LED_ColorR, LED_ColorG or LED_ColorB is outside 0 to
            ' 255, which sends control to the catch and leaves the old preview in place.
            Dim brush2 As New SolidBrush(Color.FromArgb(255, myRENSAZO.Software.LCDLEDDisplays.LED_ColorR, myRENSAZO.Software.LCDLEDDisplays.LED_ColorG, myRENSAZO.Software.LCDLEDDisplays.LED_ColorB))
            Dim canvas As New Bitmap(230, 20)
            Dim rect As Rectangle
            Dim reg As Region


            rect = New Rectangle(0, 0, 230, 20)
            reg = New Region(rect)
            Dim myGraph As Graphics = Graphics.FromImage(canvas)

            If myRENSAZO.Software.LCDLEDDisplays.LEDActive Then
                myGraph.FillRegion(brush, reg)
            Else
                myGraph.FillRegion(brush2, reg)
            End If
            ' The graphics object, region and brushes are released here because they are no longer
            ' needed once the bitmap is drawn.
            myGraph.Dispose()
            reg.Dispose()
            brush.Dispose()
            brush2.Dispose()
            ' The previous bitmap is disposed before it is replaced so repeated calls do not keep
            ' old images alive; canvas itself is not disposed because the picture box now uses it.
            If PictureBox_LEDColor.BackgroundImage IsNot Nothing Then PictureBox_LEDColor.BackgroundImage.Dispose()
            PictureBox_LEDColor.BackgroundImage = canvas
            PictureBox_LEDColor.Refresh()

        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
            ' Unlike the other handlers in this file, this one also writes the message to the
            ' error log.
            WriteToErrorLog(LOG_ENTRY, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the fan panel for the fan chosen by Software.FanIndex and greys out the alarm fields
    ''' when that fan's alarm is off.
    ''' </summary>
    Private Sub UpdateFanSettings()
        Try

            ' FanIndex must be a valid index into myRENSAZO.Fan. A bad index ends up in the catch,
            ' and the fields after it are not updated.
            TextBox_FanName.Text = myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Name
            myNumericUpDownTextBox_FanAlarmThreshold.Text = CStr(myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Alarm.Threshold)
            ' The hysteresis box is filled from Alarm.Delay.
            myNumericUpDownTextBox_FanAlarmHysteresis.Text = CStr(myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Alarm.Delay)
            myNumericUpDownTextBox_Setpoint.Text = CStr(myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Regulation.Setpoint)
            myNumericUpDownTextBox_SensorInput.Text = CStr(myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Regulation.SensorInput)
            myCheckBox_FanAlarmEnabled.Image = myTickmark(myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Alarm.Enabled)

            ' When the alarm is enabled, the labels and boxes use normal window colors; when it is
            ' disabled, they use dark greys so they look inactive.
            If myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Alarm.Enabled Then
                Label10.ForeColor = SystemColors.ControlLight
                Label3.ForeColor = SystemColors.ControlLight
                Label24.ForeColor = SystemColors.ControlLight
                Label28.ForeColor = SystemColors.ControlLight

                myNumericUpDownTextBox_FanAlarmThreshold.BackColor = SystemColors.Window
                myNumericUpDownTextBox_FanAlarmHysteresis.BackColor = SystemColors.Window
                myNumericUpDownTextBox_FanAlarmThreshold.ForeColor = SystemColors.WindowText
                myNumericUpDownTextBox_FanAlarmHysteresis.ForeColor = SystemColors.WindowText
            Else
                Label10.ForeColor = SystemColors.ControlDark
                Label3.ForeColor = SystemColors.ControlDark
                Label24.ForeColor = SystemColors.ControlDark
                Label28.ForeColor = SystemColors.ControlDark

                myNumericUpDownTextBox_FanAlarmThreshold.BackColor = SystemColors.ActiveBorder
                myNumericUpDownTextBox_FanAlarmHysteresis.BackColor = SystemColors.ActiveBorder
                myNumericUpDownTextBox_FanAlarmThreshold.ForeColor = SystemColors.ControlDark
                myNumericUpDownTextBox_FanAlarmHysteresis.ForeColor = SystemColors.ControlDark
            End If

            ' Refreshes the gauge captions so a changed fan name appears on the gauges too.
            Call UpdateDundasControls()

        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the temperature panel for the sensor chosen by Software.TemperatureIndex, using the
    ''' same enabled or greyed color scheme as the fan panel.
    ''' </summary>
    Private Sub UpdateTempSettings()
        Try

            ' TemperatureIndex must be a valid index into myRENSAZO.Temperature. A bad index ends up
            ' in the catch, and the fields after it are not updated.
            TextBox_TempName.Text = myRENSAZO.Temperature(myRENSAZO.Software.TemperatureIndex).Name
            myNumericUpDownTextBox_TempAlarmThreshold.Text = CStr(myRENSAZO.Temperature(myRENSAZO.Software.TemperatureIndex).Alarm.Threshold)
            myNumericUpDownTextBox_TempDelay.Text = CStr(myRENSAZO.Temperature(myRENSAZO.Software.TemperatureIndex).Alarm.Delay)
            ' The same checkbox shows whether this sensor is shown in the system tray.
            myCheckBox_DisplayInTaskbar.Image = myTickmark(myRENSAZO.Temperature(myRENSAZO.Software.TemperatureIndex).VisibleInSystemTray)
            myCheckBox_TempAlarmEnabled.Image = myTickmark(myRENSAZO.Temperature(myRENSAZO.Software.TemperatureIndex).Alarm.Enabled)

            If myRENSAZO.Temperature(myRENSAZO.Software.TemperatureIndex).Alarm.Enabled Then
                Label1.ForeColor = SystemColors.ControlLight
                Label16.ForeColor = SystemColors.ControlLight
                labelAlarmOFF.ForeColor = SystemColors.ControlLight
                labelAlarmON.ForeColor = SystemColors.ControlLight

                myNumericUpDownTextBox_TempDelay.BackColor = SystemColors.Window
                myNumericUpDownTextBox_TempAlarmThreshold.BackColor = SystemColors.Window
                myNumericUpDownTextBox_TempDelay.ForeColor = SystemColors.WindowText
                myNumericUpDownTextBox_TempAlarmThreshold.ForeColor = SystemColors.WindowText
            Else
                Label1.ForeColor = SystemColors.ControlDark
                Label16.ForeColor = SystemColors.ControlDark
                labelAlarmON.ForeColor = SystemColors.ControlDark
                labelAlarmOFF.ForeColor = SystemColors.ControlDark


                myNumericUpDownTextBox_TempDelay.BackColor = SystemColors.ActiveBorder
                myNumericUpDownTextBox_TempAlarmThreshold.BackColor = SystemColors.ActiveBorder
                myNumericUpDownTextBox_TempDelay.ForeColor = SystemColors.ControlDark
                myNumericUpDownTextBox_TempAlarmThreshold.ForeColor = SystemColors.ControlDark
            End If

            ' Refreshes the gauge captions so a changed sensor name appears on the gauges too.
            Call UpdateDundasControls()

        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ''' <summary>
    ''' Gauges are held as Object and reached by late binding, so a misspelled indicator or value
    ''' name fails only at run time and lands in the catch.
    ''' </summary>
    Private Sub UpdateDundasControls()

        Dim tempGauge As Object
        Dim fanGauge As Object

        Try


            ' Updates gauges 1 and 2 of each collection, read from index 1 upward, together with
            ' Temperature(1..2) and Fan(1..2).
            For ii As Integer = 1 To 2

                tempGauge = TempGaugeCollection(ii)
                ' The caption is the sensor name followed by 20 spaces.
                tempGauge.NumericIndicators("Caption").OffString = myRENSAZO.Temperature(ii).Name & StrDup(20, " ")
                ' Min, Max and Average are calculated over the last Software.Statistics seconds;
                ' for example, a value of 60 gives one-minute statistics.
                tempGauge.Values("Default").CalculatedValues("Min").Period = myRENSAZO.Software.Statistics
                tempGauge.values("Default").calculatedValues("Min").periodtype = Dundas.Gauges.WinControl.DurationType.Seconds
                tempGauge.Values("Default").CalculatedValues("Max").Period = myRENSAZO.Software.Statistics
                tempGauge.values("Default").calculatedValues("Max").periodtype = Dundas.Gauges.WinControl.DurationType.Seconds
                tempGauge.Values("Default").CalculatedValues("Average").Period = myRENSAZO.Software.Statistics
                tempGauge.values("Default").calculatedValues("Average").periodtype = Dundas.Gauges.WinControl.DurationType.Seconds


                fanGauge = FanGaugeCollection(ii)
                fanGauge.NumericIndicators("Caption").OffString = myRENSAZO.Fan(ii).Name & StrDup(20, " ")
                fanGauge.Values("Default").CalculatedValues("Min").Period = myRENSAZO.Software.Statistics
                fanGauge.values("Default").calculatedValues("Min").periodtype = Dundas.Gauges.WinControl.DurationType.Seconds
                fanGauge.Values("Default").CalculatedValues("Max").Period = myRENSAZO.Software.Statistics
                fanGauge.values("Default").calculatedValues("Max").periodtype = Dundas.Gauges.WinControl.DurationType.Seconds
                fanGauge.Values("Default").CalculatedValues("Average").Period = myRENSAZO.Software.Statistics
                fanGauge.values("Default").calculatedValues("Average").periodtype = Dundas.Gauges.WinControl.DurationType.Seconds
            Next

            ' Only the first series of each chart gets a legend name; the series index is ii - 1
            ' because chart series start at 0 while the sensor and fan collections start at 1.
            For ii As Integer = 1 To 1
                Me.TempChart.Series(ii - 1).LegendText = myRENSAZO.Temperature(ii).Name
                Me.FanChart.Series(ii - 1).LegendText = myRENSAZO.Fan(ii).Name
            Next


        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ''' <summary>
    ''' Selects on the LED state constants; no case performs any action.
    ''' </summary>
    Private Sub UpdateLEDSettings(ByVal index As Integer)
        Try
            Select Case index
                Case LED_ERROR

                Case LED_WARNING

                Case LED_NOTIFICATION

                Case LED_NORMAL

            End Select
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds both charts from the data recorded by the gauges' Default values.
    ''' </summary>
    Private Sub UpdateChart()
        Try
            Dim dsTemp As DataSet
            Dim ChartTempTable1 As DataTable
            Dim ChartFanTable1 As DataTable
            Dim ChartTempTable2 As DataTable
            Dim ChartFanTable2 As DataTable

            ChartTempTable1 = Me.TempGauge1.Values("Default").GetData
            ChartTempTable2 = Me.TempGauge2.Values("Default").GetData
            ChartFanTable1 = Me.FanGauge1.Values("Default").GetData
            ChartFanTable2 = Me.FanGauge2.Values("Default").GetData

            'set up data set that has data
            dsTemp = New DataSet
            ' Table order sets the indexes used below: 0 and 1 are the temperature tables and 2
            ' and 3 are the fan tables.
            dsTemp.Tables.Add(ChartTempTable1)
            dsTemp.Tables.Add(ChartTempTable2)
            dsTemp.Tables.Add(ChartFanTable1)
            dsTemp.Tables.Add(ChartFanTable2)


            'Bind the data to the chart and
            'use the table and the column for x
            For ii As Integer = 0 To 0
                ' Only table 0 is bound to the temperature chart, and the fan loop reads ii + 2,
                ' so it binds table 2.
                Dim DataTempView As New Data.DataView(dsTemp.Tables(ii))
                Me.TempChart.Series(ii).Points.Clear()
                ' Points are cleared first so rebinding replaces the plot rather than adding to
                ' it; DateStamp becomes X and Value becomes Y.
                Me.TempChart.Series(ii).Points.DataBindXY(DataTempView, "DateStamp", DataTempView, "Value")

            Next

            For ii As Integer = 0 To 0
                Dim DataFanView As New Data.DataView(dsTemp.Tables(ii + 2))
                Me.FanChart.Series(ii).Points.Clear()
                Me.FanChart.Series(ii).Points.DataBindXY(DataFanView, "DateStamp", DataFanView, "Value")
            Next


            'change minimum, maximum on the x axis
            Me.TempChart.ChartAreas("Default").AxisX.Maximum = DateTime.Now.ToOADate
            Me.TempChart.ChartAreas("Default").AxisX.Minimum = DateTime.Now.AddMinutes(-1).ToOADate

            Me.FanChart.ChartAreas("Default").AxisX.Maximum = DateTime.Now.ToOADate
            Me.FanChart.ChartAreas("Default").AxisX.Minimum = DateTime.Now.AddMinutes(-1).ToOADate

            ' Recalculates the temperature chart area and queues a repaint so the new axis range
            ' and points are drawn.
            Me.TempChart.ChartAreas(0).ReCalc()
            Me.TempChart.Invalidate()

        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

#End Region


End Class
