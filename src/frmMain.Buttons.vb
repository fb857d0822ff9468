' Handles the mouse for the form's image buttons and its custom up/down controls, giving visual
' feedback by swapping the sender's image and routing clicks into the shared myRENSAZO settings.
' Enter and MouseDown choose a hover or click image by button group. Clicking a fan or temperature
' submenu button stores FanIndex or TemperatureIndex, which later decides which fan or sensor the
' up/down controls edit. An up/down MouseDown picks the up or down half from the cursor's Y
' position and changes one setting through Change_NumericUpDown, passing the upper limit, lower
' limit and signed step. It also records the press in ButtonPressed and enables TimerButton. Every
' handler catches its own exceptions and reports them through NotifyMsg, so errors never reach
' Windows Forms.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '########################################################################################################################################
    '##### BUTTONS
    '########################################################################################################################################

    ' Name: Buttons_MouseEnter
    ' Type: Sub   
    ' Inputs: ByVal sender As System.Object, ByVal e As System.EventArgs
    '    - sender: sender of event
    '    - e: buttons event
    ' Ouputs: Nothing    
    ' Description:
    '       Handles the MouseEnter of all Buttons
    Private Sub Buttons_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SysInfoButton_OS.MouseEnter, SysInfoButton_MB.MouseEnter, SysInfoButton_CPU.MouseEnter, SysInfoButton_BIOS.MouseEnter, SysInfoButton_VGA.MouseEnter, SysInfoButton_SC.MouseEnter, Button_FW_SetMode.MouseEnter, helpButton.MouseEnter, closeButton.MouseEnter, minimizeButton.MouseEnter, subMenuButton_F1.MouseEnter, subMenuButton_F2.MouseEnter, subMenuButton_T1.MouseEnter, subMenuButton_T2.MouseEnter, subMenuButton_Reset.MouseEnter, menuButton_temperature.MouseEnter, menuButton_fanrpm.MouseEnter, menuButton_graphs.MouseEnter, menuButton_fansettings.MouseEnter, menuButton_settings.MouseEnter, menuButton_systeminfo.MouseEnter
        Try

            ' sender is an Object, so Name and Image are resolved late-bound at run time, and any
            ' control whose name matches no Case falls through to Case Else.
            Select Case sender.name
                ' These top buttons are matched by literal names, so renaming one in the designer
                ' silently sends it to Case Else and gives it the menu hover image.
                Case "helpButton", "closeButton", "minimizeButton", "subMenuButton_F1", "subMenuButton_F2", "subMenuButton_T1", "subMenuButton_T2" ' these are the top buttons
                    sender.image = myGraphics.Buttons.Hover
                Case "Button_FW_Reset", Button_FW_SetMode.Name
                    sender.image = myGraphics.Buttons.HoverFW
                Case subMenuButton_Reset.Name
                    sender.image = myGraphics.Buttons.HoverReset
                ' The SysInfo buttons and Case Else set the same image, so the menuButton_*
                ' controls, which match no named Case, get the menu hover look through Case Else.
                Case SysInfoButton_BIOS.Name, SysInfoButton_CPU.Name, SysInfoButton_MB.Name, SysInfoButton_OS.Name, SysInfoButton_SC.Name, SysInfoButton_VGA.Name
                    sender.image = myGraphics.MenuButtons.Hover
                Case Else
                    sender.image = myGraphics.MenuButtons.Hover
            End Select
        Catch ex As Exception
            ' GetCurrentMethod names this handler in the message, so a reported error shows which
            ' event failed without rethrowing.
            NotifyMsg("Error in " & System.Reflection.MethodInfo.GetCurrentMethod.Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ' Name: Buttons_MouseDown
    ' Type: Sub   
    ' Inputs: ByVal sender As System.Object, ByVal e As System.EventArgs
    '    - sender: sender of event
    '    - e: buttons event
    ' Ouputs: Nothing    
    ' Description:
    '       Handles the MouseDown of all Buttons
    Private Sub Buttons_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SysInfoButton_OS.MouseDown, SysInfoButton_MB.MouseDown, SysInfoButton_CPU.MouseDown, SysInfoButton_BIOS.MouseDown, SysInfoButton_VGA.MouseDown, SysInfoButton_SC.MouseDown, Button_FW_SetMode.MouseDown, helpButton.MouseDown, closeButton.MouseDown, minimizeButton.MouseDown, subMenuButton_F1.MouseDown, subMenuButton_F2.MouseDown, subMenuButton_T1.MouseDown, subMenuButton_T2.MouseDown, subMenuButton_Reset.MouseDown, menuButton_temperature.MouseDown, menuButton_fanrpm.MouseDown, menuButton_graphs.MouseDown, menuButton_fansettings.MouseDown, menuButton_settings.MouseDown, menuButton_systeminfo.MouseDown
        Try

            ' Help, close and minimize each get their own pressed image, while the four fan and
            ' temperature tabs share one.
            Select Case sender.name
                Case helpButton.Name
                    sender.image = myGraphics.Buttons.ClickHelp
                Case closeButton.Name
                    sender.image = myGraphics.Buttons.ClickClose
                Case minimizeButton.Name
                    sender.image = myGraphics.Buttons.ClickMinimize
                Case subMenuButton_F1.Name, subMenuButton_F2.Name, subMenuButton_T1.Name, subMenuButton_T2.Name ' these are the top buttons
                    sender.image = myGraphics.Buttons.Click
                Case subMenuButton_Reset.Name
                    sender.image = myGraphics.Buttons.ClickReset
                Case Button_FW_SetMode.Name
                    sender.image = myGraphics.Buttons.ClickFW
                Case SysInfoButton_BIOS.Name, SysInfoButton_CPU.Name, SysInfoButton_MB.Name, SysInfoButton_OS.Name, SysInfoButton_SC.Name, SysInfoButton_VGA.Name
                        sender.image = myGraphics.MenuButtons.Click
                Case Else
                        sender.image = myGraphics.MenuButtons.Click
            End Select
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodInfo.GetCurrentMethod.Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ' Name: SubMenuButtons_MouseClick
    ' Type: Sub   
    ' Inputs: ByVal sender As System.Object, ByVal e As System.EventArgs
    '    - sender: sender of event
    '    - e: buttons event
    ' Ouputs: Nothing    
    ' Description:
    '       Handles the MouseClick of Fan & Temperature buttons
    Private Sub subMenuButtons_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuButton_F1.MouseClick, subMenuButton_F2.MouseClick, subMenuButton_T1.MouseClick, subMenuButton_T2.MouseClick, subMenuButton_Reset.MouseClick
        Try
            ' The Reset button keeps its own pressed image. The tab buttons get the shared click
            ' image here, and the later Select redraws the whole tab pair.
            If sender.name = subMenuButton_Reset.Name Then
                sender.image = myGraphics.Buttons.ClickReset
            Else
                sender.image = myGraphics.Buttons.Click
            End If

            ' check which button is pressed
            Select Case sender.name
                ' The index is 1 or 2 and picks which fan's alarm and regulation values the
                ' up/down controls edit, because their MouseDown reads
                ' myRENSAZO.Software.FanIndex.
                Case "subMenuButton_F1"
                    myRENSAZO.Software.FanIndex = 1
                    UpdateFanSettings()
                Case "subMenuButton_F2"
                    myRENSAZO.Software.FanIndex = 2
                    UpdateFanSettings()
                ' TemperatureIndex likewise picks which myRENSAZO.Temperature entry the alarm
                ' threshold and delay controls change.
                Case "subMenuButton_T1"
                    myRENSAZO.Software.TemperatureIndex = 1
                    UpdateTempSettings()
                Case "subMenuButton_T2"
                    myRENSAZO.Software.TemperatureIndex = 2
                    UpdateTempSettings()
                ' Both sets of defaults are loaded before either view refreshes, so each display
                ' shows the reloaded values. SettingsChanged is raised because the in-memory
                ' settings now differ from what was last kept.
                Case subMenuButton_Reset.Name ' load default setting of all temperature inputs and fan outputs
                    LoadDefaultSettings(1)
                    LoadDefaultSettings(0)
                    UpdateTempSettings()
                    UpdateFanSettings()
                    SettingsChanged = True
            End Select

            ' set appropriate button image
            Select Case sender.name
                ' Reset has no Case here, so it leaves the current tab highlights and the selected
                ' indexes unchanged.
                Case subMenuButton_F1.Name, subMenuButton_F2.Name
                    ' The collections are indexed 1 to 2 to match the index values. Clearing both
                    ' and then marking the chosen one leaves exactly one tab lit. For example, a
                    ' click on F2 sets FanIndex to 2, clears both images and gives entry 2 the
                    ' click image.
                    For x As Integer = 1 To 2
                        FanButtonCollection(x).image = Nothing
                    Next
                    FanButtonCollection(myRENSAZO.Software.FanIndex).image = myGraphics.Buttons.Click
                Case subMenuButton_T1.Name, subMenuButton_T2.Name
                    For x As Integer = 1 To 2
                        TempButtonCollection(x).image = Nothing
                    Next
                    TempButtonCollection(myRENSAZO.Software.TemperatureIndex).image = myGraphics.Buttons.Click
            End Select
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodInfo.GetCurrentMethod.Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub
    '########################################################################################################################################
    '##### NUMERICUPDOWNS
    '########################################################################################################################################

    ' Name: button_NumericUpDown_MouseMove
    ' Type: Sub   
    ' Inputs: ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs
    '    - sender: sender of event
    '    - e: buttons event
    ' Ouputs: Nothing    
    ' Description:
    '       Handles the MouseMove of all NumericUpDowns
    Private Sub button_NumericUpDown_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles myNumericUpDown_FanAlarmHysteresis.MouseMove, myNumericUpDown_LCDContrast.MouseMove, myNumericUpDown_LCDBacklight.MouseMove, myNumericUpDown_ColorR.MouseMove, myNumericUpDown_ColorG.MouseMove, myNumericUpDown_ColorB.MouseMove, myNumericUpDown_LogInterval.MouseMove, myNumericUpDown_Statistics.MouseMove, myNumericUpDown_TempAlarmThreshold.MouseMove, myNumericUpDown_TempDelay.MouseMove, myNumericUpDown_FanAlarmThreshold.MouseMove, myNumericUpDown_Setpoint.MouseMove, myNumericUpDown_SensorInput.MouseMove
        Try
            ' While a press is active, hover images are skipped so the pressed half stays visible
            ' until ButtonPressed.Active is cleared.
            If ButtonPressed.Active = True Then Exit Sub
            ' The control is split at Y = 11: a cursor at Y 11 shows the upper (up) half and one
            ' at Y 12 the lower (down) half. IIf evaluates both images before choosing one.
            sender.image = IIf(e.Y <= 11, myGraphics.NumericUpDown.HoverUp, myGraphics.NumericUpDown.HoverDown)
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodInfo.GetCurrentMethod.Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ' Name: button_NumericUpDown_MouseDown
    ' Type: Sub   
    ' Inputs: ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs
    '    - sender: sender of event
    '    - e: buttons event
    ' Ouputs: Nothing    
    ' Description:
    '       Handles the MouseDown of all NumericUpDowns
    Private Sub button_NumericUpDown_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles myNumericUpDown_FanAlarmHysteresis.MouseDown, myNumericUpDown_LCDContrast.MouseDown, myNumericUpDown_LCDBacklight.MouseDown, myNumericUpDown_ColorR.MouseDown, myNumericUpDown_ColorG.MouseDown, myNumericUpDown_ColorB.MouseDown, myNumericUpDown_LogInterval.MouseDown, myNumericUpDown_Statistics.MouseDown, myNumericUpDown_TempAlarmThreshold.MouseDown, myNumericUpDown_TempDelay.MouseDown, myNumericUpDown_FanAlarmThreshold.MouseDown, myNumericUpDown_Setpoint.MouseDown, myNumericUpDown_SensorInput.MouseDown
        Try
            ' The press is flagged first so a MouseMove arriving meanwhile cannot replace the
            ' pressed image. The saved sender and e let the TimerButton handler act on the same
            ' control.
            ButtonPressed.Active = True ' mark button as pressed
            ButtonPressed.sender = sender ' save sender & e for the timer
            ButtonPressed.e = e
            TimerButton.Enabled = True
            sender.image = IIf(e.Y <= 11, myGraphics.NumericUpDown.ClickUp, myGraphics.NumericUpDown.ClickDown) ' sets image of NumericUpDown
            Dim value As Integer
            ' The base step is +1 or -1, taken from the same Y = 11 split as the image. Some
            ' controls scale it: 5 for the colour channels and hysteresis, 10 for the fan alarm
            ' threshold.
            value = IIf(e.Y <= 11, 1, -1) ' determies if increment or decrement

            ' The three Select blocks test distinct control names, so at most one Case runs per
            ' press. The blocks group software, temperature and fan settings.
            Select Case sender.name
                Case myNumericUpDown_LogInterval.Name
                    Change_NumericUpDown(myRENSAZO.Software.LogInterval, 100, 1, value)
                Case myNumericUpDown_Statistics.Name
                    Change_NumericUpDown(myRENSAZO.Software.Statistics, 100, 1, value)
                    ' Changing the statistics value also refreshes the chart controls, which the
                    ' other software settings do not.
                    UpdateDundasControls()
                Case myNumericUpDown_ColorR.Name
                    ' Each colour channel moves in steps of 5 with 255 and 0 passed as its limits.
                    ' The LED colour preview is then updated from the three channels.
                    Change_NumericUpDown(myRENSAZO.Software.LCDLEDDisplays.LED_ColorR, 255, 0, 5 * value)
                    UpdateLEDColor()
                Case myNumericUpDown_ColorG.Name
                    Change_NumericUpDown(myRENSAZO.Software.LCDLEDDisplays.LED_ColorG, 255, 0, 5 * value)
                    UpdateLEDColor()
                Case myNumericUpDown_ColorB.Name
                    Change_NumericUpDown(myRENSAZO.Software.LCDLEDDisplays.LED_ColorB, 255, 0, 5 * value)
                    UpdateLEDColor()
                Case myNumericUpDown_LCDBacklight.Name
                    Change_NumericUpDown(myRENSAZO.Software.LCDLEDDisplays.LCDBacklight, 100, 0, value)
                Case myNumericUpDown_LCDContrast.Name
                    Change_NumericUpDown(myRENSAZO.Software.LCDLEDDisplays.LCDContrast, 100, 0, value)
            End Select

            Select Case sender.name
                Case myNumericUpDown_TempAlarmThreshold.Name
                    ' After the threshold moves, Delay is checked again with step 0 because its
                    ' upper limit is Threshold minus TEMP_ALARM_ON_LOW. For example, a threshold 5
                    ' above TEMP_ALARM_ON_LOW caps the delay at 5.
                    Change_NumericUpDown(myRENSAZO.Temperature(myRENSAZO.Software.TemperatureIndex).Alarm.Threshold, define.TEMP_ALARM_ON_HIGH, define.TEMP_ALARM_ON_LOW, value)
                    Change_NumericUpDown(myRENSAZO.Temperature(myRENSAZO.Software.TemperatureIndex).Alarm.Delay, (myRENSAZO.Temperature(myRENSAZO.Software.TemperatureIndex).Alarm.Threshold - define.TEMP_ALARM_ON_LOW), 0, 0)
                Case myNumericUpDown_TempDelay.Name
                    ' The delay's upper limit depends on the current threshold, so the delay can
                    ' never be raised past the gap between the threshold and TEMP_ALARM_ON_LOW.
                    Change_NumericUpDown(myRENSAZO.Temperature(myRENSAZO.Software.TemperatureIndex).Alarm.Delay, (myRENSAZO.Temperature(myRENSAZO.Software.TemperatureIndex).Alarm.Threshold - define.TEMP_ALARM_ON_LOW), 0, value)
            End Select

            Select Case sender.name
                Case myNumericUpDown_FanAlarmThreshold.Name
                    ' The fan threshold steps by 10. Delay is then checked again with step 0
                    ' because its upper limit is the threshold itself.
                    Change_NumericUpDown(myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Alarm.Threshold, define.FAN_ALARM_ON_HIGH, define.FAN_ALARM_ON_LOW, 10 * value)
                    Change_NumericUpDown(myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Alarm.Delay, (myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Alarm.Threshold), 0, 0)
                Case myNumericUpDown_FanAlarmHysteresis.Name
                    ' This control edits Alarm.Delay in steps of 5, bounded above by the current
                    ' fan alarm threshold.
                    Change_NumericUpDown(myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Alarm.Delay, (myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Alarm.Threshold), 0, 5 * value)
                Case myNumericUpDown_Setpoint.Name
                    Change_NumericUpDown(myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Regulation.Setpoint, define.TEMP_SETPOINT_HIGH, define.TEMP_SETPOINT_LOW, value)
                    ' The SensorInput limits are TEMP_SENSORINPUT_LOW/HIGH offset by the same fan's
                    ' setpoint. They shift with the setpoint, so SensorInput is checked again with
                    ' a step of 0 after the setpoint changes.
                    Change_NumericUpDown(myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Regulation.SensorInput, (define.TEMP_SENSORINPUT_HIGH + myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Regulation.Setpoint), (define.TEMP_SENSORINPUT_LOW + myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Regulation.Setpoint), 0)
                Case myNumericUpDown_SensorInput.Name
                    ' Both SensorInput limits are shifted by this fan's setpoint. With a setpoint
                    ' of 40, for example, the range runs from TEMP_SENSORINPUT_LOW + 40 to
                    ' TEMP_SENSORINPUT_HIGH + 40.
                    Change_NumericUpDown(myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Regulation.SensorInput, (define.TEMP_SENSORINPUT_HIGH + myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Regulation.Setpoint), (define.TEMP_SENSORINPUT_LOW + myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Regulation.Setpoint), value)
            End Select
            ' All three views are refreshed whichever control changed, so a displayed value cannot
            ' lag behind its setting.
            UpdateFanSettings()
            UpdateTempSettings()
            UpdateSoftwareSettings()

        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodInfo.GetCurrentMethod.Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ' Name: button_NumericUpDown_MouseLeave
    ' Type: Sub   
    ' Inputs: ByVal sender As System.Object, ByVal e As System.EventArgs
    '    - sender: sender of event
    '    - e: buttons event
    ' Ouputs: Nothing    
    ' Description:
    '       Handles the MouseLeave of all NumericUpDowns
    Private Sub button_NumericUpDown_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles myNumericUpDown_FanAlarmHysteresis.MouseLeave, myNumericUpDown_LCDContrast.MouseLeave, myNumericUpDown_LCDBacklight.MouseLeave, myNumericUpDown_ColorR.MouseLeave, myNumericUpDown_ColorG.MouseLeave, myNumericUpDown_ColorB.MouseLeave, myNumericUpDown_LogInterval.MouseLeave, myNumericUpDown_Statistics.MouseLeave, myNumericUpDown_TempAlarmThreshold.MouseLeave, myNumericUpDown_TempDelay.MouseLeave, myNumericUpDown_FanAlarmThreshold.MouseLeave, myNumericUpDown_Setpoint.MouseLeave, myNumericUpDown_SensorInput.MouseLeave
        Try
            ' Clearing the image removes any hover or pressed half. ButtonPressed and TimerButton
            ' are not touched here.
            sender.image = Nothing
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodInfo.GetCurrentMethod.Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

End Class
