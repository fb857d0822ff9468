' Turns clicks on the form's spinners, image-based checkboxes, mode knob and skin dropdown into
' changes on myRENSAZO settings, and refreshes the controls and tray menu that depend on them.
' Spinner auto-repeat is split between handlers: the mouse-up handler stops TimerButton and clears
' ButtonPressed, while the tick handler replays button_NumericUpDown_MouseDown with the stored
' sender and arguments for as long as ButtonPressed.Active is True, speeding up on each tick. A
' checkbox's checked state is whether it shows the tick image, and myTickmark builds that same
' image from a Boolean. Skin and Fahrenheit changes store the new value and then call
' Application.Restart.
Imports System.Resources
Imports Microsoft.Win32
Imports System.Threading
Imports System.Threading.Thread
Imports System.Math
Imports System.Management


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '## Define main thread variables


#Region "  Numericup/down "

    ''' <summary>
    ''' Shared mouse-up handler for every spinner listed; it ends any auto-repeat in progress.
    ''' sender is used late-bound, so each control must expose Image and Name at run time, or the
    ''' exception goes to the Catch.
    ''' </summary>
    Private Sub button_NumericUpDown_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles myNumericUpDown_ColorB.MouseUp, _
                                                                                                                   myNumericUpDown_ColorG.MouseUp, _
                                                                                                                   myNumericUpDown_ColorR.MouseUp, _
                                                                                                                   myNumericUpDown_FanAlarmHysteresis.MouseUp, _
                                                                                                                   myNumericUpDown_LCDBacklight.MouseUp, _
                                                                                                                   myNumericUpDown_LCDContrast.MouseUp, _
                                                                                                                   myNumericUpDown_LogInterval.MouseUp, _
                                                                                                                   myNumericUpDown_Statistics.MouseUp, _
                                                                                                                   myNumericUpDown_TempAlarmThreshold.MouseUp, _
                                                                                                                   myNumericUpDown_TempDelay.MouseUp, _
                                                                                                                   myNumericUpDown_FanAlarmThreshold.MouseUp, _
                                                                                                                   myNumericUpDown_Setpoint.MouseUp, _
                                                                                                                   myNumericUpDown_SensorInput.MouseUp
        Try
            ' Stopping the timer and resetting the interval to 250 ms means the next
            ' press-and-hold starts again at the slow repeat rate, not at the speed the last hold
            ' reached.
            TimerButton.Enabled = False
            TimerButton.Interval = 250
            ' With Active False, a tick that is already queued does nothing. The sender and e are
            ' still saved, so ButtonPressed always refers to the last spinner released.
            ButtonPressed.Active = False
            ButtonPressed.sender = sender
            ButtonPressed.e = e
            sender.image = Nothing
            ' Only the Setpoint and SensorInput spinners set SettingsChanged when released; the
            ' other spinners do not touch the flag here.
            If sender.name = myNumericUpDown_Setpoint.Name Then
                SettingsChanged = True
            End If
            If sender.name = myNumericUpDown_SensorInput.Name Then
                SettingsChanged = True
            End If
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod.Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ''' <summary>
    ''' Each tick repeats the mouse-down action for the stored spinner, then shortens the interval
    ''' by 25 ms while it is at least 50. From 250 that gives 225, 200, … 50, then 25 after nine
    ''' ticks, where it stays because 25 is below 50.
    ''' </summary>
    Private Sub Timer_NumericUpDown_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerButton.Tick
        Try
            If ButtonPressed.Active = True Then
                button_NumericUpDown_MouseDown(ButtonPressed.sender, ButtonPressed.e)
                If TimerButton.Interval >= 50 Then TimerButton.Interval -= 25
            End If
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod.Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ''' <summary>
    ''' Applies one step to the caller's value through ByRef, clamped to the limits. For example, 98
    ''' + 5 with upper limit 100 gives 100, and 2 - 5 with lower limit 0 gives 0. A failure leaves
    ''' the variable as it was before the step.
    ''' </summary>
    Private Sub Change_NumericUpDown(ByRef variable As Single, ByVal upperlimit As Single, ByVal lowerlimit As Single, ByVal stepchange As Single)
        Try
            If variable + stepchange > upperlimit Then
                variable = upperlimit
            ElseIf variable + stepchange < lowerlimit Then
                variable = lowerlimit
            Else
                variable = variable + stepchange
            End If
            ' Rounding to a whole number comes after the clamp, and Math.Round rounds halves to
            ' even by default. So 10 + 0.5 gives 10.5, which becomes 10, while 11 + 0.5 becomes
            ' 12.
            variable = Math.Round(variable, 0)
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod.Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

#End Region
    
    ''' <summary>
    ''' Fires when the mode knob pointer moves. The knob's value becomes the running mode, and CInt
    ''' rounds a fractional position to the nearest whole number.
    ''' </summary>
    Private Sub ModeKnob_PointerPositionChange(ByVal sender As System.Object, ByVal e As Dundas.Gauges.WinControl.PointerPositionChangeArg) Handles ModeKnob.PointerPositionChange
        Try
            myRENSAZO.Software.RunningMode = CInt(ModeKnob.CircularGauges.Item("Default").Knobs.Item("Default").Value)
            Debug.Print("Mode = " & myRENSAZO.Software.RunningMode)
            'update the Contextmenu
            ClearMenuSelection(SUBMENU_MODE)
            UpdateSysTrayMenu(SUBMENU_MODE)
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod.Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the skin dropdown closes, not on every selection change. The new skin is stored
    ''' before Application.Restart, so it is in place before the application closes and starts
    ''' again.
    ''' </summary>
    Private Sub SkinSelectionChange(ByVal sender As Object, ByVal e As EventArgs) Handles SkinSelectBox.DropDownClosed
        Try
            ' SelectedItem is an Object and is compared late-bound with myNIGHT and myOCEAN. An
            ' item equal to neither only prints a debug message.
            Select Case SkinSelectBox.SelectedItem
                Case myNIGHT
                    If myRENSAZO.Software.SelectedSkin <> SKIN_NIGHT Then
                        ClearMenuSelection(SUBMENU_SKIN) 'clear out everything except the temp setpoint
                        myRENSAZO.Software.SelectedSkin = SKIN_NIGHT
                        Application.Restart()
                    Else
                        ' Choosing the skin that is already active skips the restart and only
                        ' moves focus away from the box when it has focus.
                        If SkinSelectBox.Focused = True Then System.Windows.Forms.SendKeys.Send("{TAB}") 'this will unfocus the box and return highlighted text back to normal
                    End If
                Case myOCEAN
                    If myRENSAZO.Software.SelectedSkin <> SKIN_OCEAN Then
                        ClearMenuSelection(SUBMENU_SKIN) 'clear out everything except the temp setpoint
                        myRENSAZO.Software.SelectedSkin = SKIN_OCEAN
                        Application.Restart()
                    Else
                        If SkinSelectBox.Focused = True Then System.Windows.Forms.SendKeys.Send("{TAB}") 'this will unfocus the box and return highlighted text back to normal
                    End If
                Case Else
                    Debug.Print("No such skin")
            End Select
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod.Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

#Region "Click Event for Checkboxes"
    ''' <summary>
    ''' Shared click handler for every image-based checkbox listed. The image is flipped first, and
    ''' the setting chosen by the control's Name then gets the new checked state.
    ''' </summary>
    Private Sub myCheckBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles myCheckBox_EnableLEDNotify.Click, _
                                                                                       myCheckBox_FanAlarmEnabled.Click, _
                                                                                       myCheckBox_TempAlarmEnabled.Click, _
                                                                                       myCheckBox_DisplayInTaskbar.Click, _
                                                                                       myCheckBox_Fahrenheit.Click, _
                                                                                       myCheckBox_Minimized.Click, _
                                                                                       myCheckBox_Startup.Click, _
                                                                                       myCheckBox_EnableLog.Click, _
                                                                                       myCheckBox_EnableLED.Click, _
                                                                                       myCheckBox_EnableLCD.Click, _
                                                                                       myCheckBox_LCDF1.Click, _
                                                                                       myCheckBox_LCDF2.Click, _
                                                                                       myCheckBox_LCDT1.Click, _
                                                                                       myCheckBox_LCDT2.Click, _
                                                                                       myCheckBox_LCDUser.Click
        Dim myKey As RegistryKey
        Try
            ' state is True when the box had no image, meaning it is being ticked now. For
            ' example, a box with no image gets state True and then shows TickMark.
            Dim state As Boolean = sender.image Is Nothing
            sender.image = IIf(sender.image Is Nothing, myGraphics.CheckBox.TickMark, Nothing)
            Select Case sender.name
                Case myCheckBox_DisplayInTaskbar.Name
                    ' Applies to the temperature channel selected by TemperatureIndex; the fan
                    ' alarm below uses FanIndex the same way.
                    myRENSAZO.Temperature(myRENSAZO.Software.TemperatureIndex).VisibleInSystemTray = state
                    If myRENSAZO.Temperature(myRENSAZO.Software.TemperatureIndex).VisibleInSystemTray = True Then
                    End If
                Case myCheckBox_TempAlarmEnabled.Name
                    myRENSAZO.Temperature(myRENSAZO.Software.TemperatureIndex).Alarm.Enabled = state
                    UpdateTempSettings()
                Case myCheckBox_FanAlarmEnabled.Name
                    myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Alarm.Enabled = state
                    UpdateFanSettings()
                Case myCheckBox_Fahrenheit.Name
                    ' The stored temperature settings are converted before the restart, so the
                    ' relaunched form starts from values in the new unit.
                    myRENSAZO.Software.ConvertToFahrenheit = state
                    ConvertTemperatureSettings()
                    Application.Restart()
                Case myCheckBox_Minimized.Name
                    myRENSAZO.Software.RunMinimized = state
                Case myCheckBox_Startup.Name
                    myRENSAZO.Software.RunOnStartup = state
                    ' Opens the current user's Run key with write access. Ticking adds an entry
                    ' holding this executable's path, and unticking removes it.
                    myKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
                    Dim AppName As String = "RENSAZO Control Panel"
                    If myRENSAZO.Software.RunOnStartup = True Then
                        myKey.SetValue(AppName, Application.ExecutablePath)
                    Else : myKey.DeleteValue(AppName, False)
                    End If
                    myKey.Close()
                Case myCheckBox_EnableLog.Name

                    myRENSAZO.Software.EnableLog = state

                    ' When logging is off, the interval label and text box get the dimmed colours;
                    ' when it is on, they get the normal window colours.
                    If myRENSAZO.Software.EnableLog = False Then
                        Label30.ForeColor = SystemColors.ControlDark
                        myNumericUpDownTextBox_LogInterval.BackColor = SystemColors.ActiveBorder
                        myNumericUpDownTextBox_LogInterval.ForeColor = SystemColors.ControlDark
                    Else
                        Label30.ForeColor = SystemColors.ControlLight
                        myNumericUpDownTextBox_LogInterval.BackColor = SystemColors.Window
                        myNumericUpDownTextBox_LogInterval.ForeColor = SystemColors.WindowText
                    End If
                    'if EnableLog changes, either switch on or off logging and write log file title
                    Timer_LogEntry.Enabled = myRENSAZO.Software.EnableLog
                    ' The log header is written each time the box is clicked, whether logging was
                    ' just turned on or off.
                    WriteToLog(LOG_HEADER)
                Case myCheckBox_EnableLED.Name

                    myRENSAZO.Software.LCDLEDDisplays.LEDActive = state

                    ' When LEDActive is True, the colour labels and RGB boxes get the dimmed
                    ' palette; when False, they get the normal window palette. UpdateLEDColor runs
                    ' in both branches.
                    If myRENSAZO.Software.LCDLEDDisplays.LEDActive = True Then
                        Label21.ForeColor = SystemColors.ControlDark
                        Label22.ForeColor = SystemColors.ControlDark
                        Label23.ForeColor = SystemColors.ControlDark
                        myNumericUpDownTextBox_ColorR.BackColor = SystemColors.ActiveBorder
                        myNumericUpDownTextBox_ColorR.ForeColor = SystemColors.ControlDark
                        myNumericUpDownTextBox_ColorG.BackColor = SystemColors.ActiveBorder
                        myNumericUpDownTextBox_ColorG.ForeColor = SystemColors.ControlDark
                        myNumericUpDownTextBox_ColorB.BackColor = SystemColors.ActiveBorder
                        myNumericUpDownTextBox_ColorB.ForeColor = SystemColors.ControlDark
                        UpdateLEDColor()
                    Else
                        Label21.ForeColor = SystemColors.ControlLight
                        Label22.ForeColor = SystemColors.ControlLight
                        Label23.ForeColor = SystemColors.ControlLight
                        myNumericUpDownTextBox_ColorR.BackColor = SystemColors.Window
                        myNumericUpDownTextBox_ColorR.ForeColor = SystemColors.WindowText
                        myNumericUpDownTextBox_ColorG.BackColor = SystemColors.Window
                        myNumericUpDownTextBox_ColorG.ForeColor = SystemColors.WindowText
                        myNumericUpDownTextBox_ColorB.BackColor = SystemColors.Window
                        myNumericUpDownTextBox_ColorB.ForeColor = SystemColors.WindowText
                        UpdateLEDColor()
                    End If
                Case myCheckBox_EnableLEDNotify.Name
                    myRENSAZO.Software.LCDLEDDisplays.LEDNotify = state
                Case myCheckBox_EnableLCD.Name
                    myRENSAZO.Software.LCDLEDDisplays.LCDActive = state
                ' LCDShow_Fan and LCDShow_Temp are indexed 1 and 2 here, one index for each listed
                ' checkbox.
                Case myCheckBox_LCDF1.Name
                    myRENSAZO.Software.LCDLEDDisplays.LCDShow_Fan(1) = state
                Case myCheckBox_LCDF2.Name
                    myRENSAZO.Software.LCDLEDDisplays.LCDShow_Fan(2) = state
                Case myCheckBox_LCDT1.Name
                    myRENSAZO.Software.LCDLEDDisplays.LCDShow_Temp(1) = state
                Case myCheckBox_LCDT2.Name
                    myRENSAZO.Software.LCDLEDDisplays.LCDShow_Temp(2) = state
                Case myCheckBox_LCDUser.Name
                    myRENSAZO.Software.LCDLEDDisplays.LCDShow_User = state
            End Select
        Catch ex As Exception
            ' Any failure in this handler shows a general warning instead of the error text.
            ' Because the image was flipped before the Select, the box can end up showing a state
            ' that was never stored.
            NotifyMsg("Non-critical error. Try delete setting.rensazo file if problem persists", My.Resources.iconWarning)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Turns a Boolean into the image myCheckBox_Click treats as checked: the tick image for True
    ''' and Nothing for False. The final Return Nothing is reached only if the Try block throws.
    ''' </summary>
    Private Function myTickmark(ByVal checked As Boolean) As Image
        Try
            If checked Then
                Return myGraphics.CheckBox.TickMark
            Else : Return Nothing
            End If
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod.Name & ", " & ex.Message, My.Resources.iconError)
        End Try
        Return Nothing
    End Function


    ''' <summary>
    ''' Only SKIN_NIGHT and SKIN_OCEAN are drawn. Any other SelectedSkin value runs no skin routine.
    ''' </summary>
    Private Sub InitializeSkin()
        ' Prints the stored skin value before the dispatch. This call is outside the Try, so an
        ' exception here is not caught by this method.
        Debug.Print(myRENSAZO.Software.SelectedSkin)
        Try
            Select Case myRENSAZO.Software.SelectedSkin
                Case SKIN_NIGHT
                    InitializeSkin_NIGHT()
                Case SKIN_OCEAN
                    InitializeSkin_OCEAN()
            End Select
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod.Name & ", " & ex.Message, My.Resources.iconError)
        End Try

    End Sub

End Class
