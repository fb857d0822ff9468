' Sets up the look and layout of the borderless main window: it stacks the content panels on one
' shared rectangle, skins buttons and custom controls with images from myGraphics, builds the
' title bar, submenu and main-menu button rows, and colors the mode knob. Each button row is laid
' out with one running Point whose X grows by each control's width minus a small overlap, so the
' order of the With blocks decides where every control lands. The main-menu row depends on ini
' settings read through objIniFile. Each method traps its own exceptions and reports them through
' NotifyMsg, so a failure only skips the rest of that one method.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Initial methods"

    ''' <summary>
    ''' Gives each content panel the same bounds and hides it, then makes every top-level control
    ''' transparent, colors the settings text, and shows the temperature panel as the starting page.
    ''' </summary>
    Private Sub InitializePanels()
        Try
            For Each control In Me.Controls
                Select Case control.name
                    ' All of these share one 460x260 rectangle at (9,84), so after hiding them the
                    ' area stays empty until one is shown; a top-level control whose name is not
                    ' listed here keeps its designer bounds.
                    Case "PanelTemperature", "PanelFanRPM", "PanelGraphs", "PanelSettings", "PanelFanSettings", "PanelSystemInfo", "PanelFWUpdate", "InfoBox"
                        With control
                            .BackColor = Color.Transparent
                            .Width = 460
                            .Height = 260
                            .Top = 84
                            .Left = 9
                            .hide()
                        End With
                    Case Else

                End Select
                ' Runs for every top-level control, listed or not, so the form's frame image shows
                ' through all of them.
                control.backcolor = Color.Transparent
            Next

            ' Only direct children of PanelSettings get the scheme text color; controls nested
            ' inside them keep their own.
            For Each control In PanelSettings.Controls
                With control
                    .forecolor = myGraphics.ColorScheme.General.Text.Color
                End With
            Next

            PanelTemperature.Show()
        Catch ex As Exception
            ' The message names the failing method via reflection, e.g. "Error in
            ' InitializePanels, <message>"; the error is reported and not rethrown, so the caller
            ' carries on.
            NotifyMsg("Error in " & Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ''' <summary>
    ''' Skins the system-info buttons, makes the form a 480x380 frameless window drawn by the frame
    ''' image, then places the title bar, fan, temperature, reset, fan-wizard and main-menu rows,
    ''' and finally marks the selected menu, fan and temperature buttons.
    ''' </summary>
    Private Sub InitializeButtons()
        ' One Point is reused for every row; most rows reset X and Y, but the reset group and the
        ' fan-wizard group take their start from earlier rows.
        Dim position As New Point

        Try
            'Visual order
            SysInfoBIOS_capL.BackgroundImage = myGraphics.SysInfoButtons.LeftCap
            SysInfoOS_capL.BackgroundImage = myGraphics.SysInfoButtons.LeftCap
            SysInfoCPU_capL.BackgroundImage = myGraphics.SysInfoButtons.LeftCap
            SysInfoMB_capL.BackgroundImage = myGraphics.SysInfoButtons.LeftCap
            SysInfoVGA_capL.BackgroundImage = myGraphics.SysInfoButtons.LeftCap
            SysInfoSC_capL.BackgroundImage = myGraphics.SysInfoButtons.LeftCap

            SysInfoBIOS_capR.BackgroundImage = myGraphics.SysInfoButtons.RightCap
            SysInfoOS_capR.BackgroundImage = myGraphics.SysInfoButtons.RightCap
            SysInfoCPU_capR.BackgroundImage = myGraphics.SysInfoButtons.RightCap
            SysInfoMB_capR.BackgroundImage = myGraphics.SysInfoButtons.RightCap
            SysInfoVGA_capR.BackgroundImage = myGraphics.SysInfoButtons.RightCap
            SysInfoSC_capR.BackgroundImage = myGraphics.SysInfoButtons.RightCap

            SysInfoButton_BIOS.BackgroundImage = myGraphics.SysInfoButtons.BIOS
            SysInfoButton_CPU.BackgroundImage = myGraphics.SysInfoButtons.CPU
            SysInfoButton_OS.BackgroundImage = myGraphics.SysInfoButtons.OS
            SysInfoButton_MB.BackgroundImage = myGraphics.SysInfoButtons.MB
            SysInfoButton_SC.BackgroundImage = myGraphics.SysInfoButtons.SC
            SysInfoButton_VGA.BackgroundImage = myGraphics.SysInfoButtons.VGA

            With Me
                .Height = 380
                .Width = 480
                .BackgroundImageLayout = ImageLayout.Center
                .BackgroundImage = myGraphics.Frame
                .BackColor = Color.FromArgb(&HFFFFAAAA)
                .FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End With

            ' TitleBar

            With minimizeButton_capL
                ' Title bar row starts at (370,2); each piece advances X by its width minus 1, so
                ' neighbouring images overlap by one pixel, e.g. a 10-pixel cap puts the help
                ' button at X=379.
                position.X = 370
                position.Y = 2
                .BackgroundImage = myGraphics.Buttons.LeftCapTransparency
                .Location = position
                position.X += .Width - 1
            End With

            With helpButton
                .BackgroundImage = myGraphics.Buttons.Help
                .Location = position
                position.X += .Width - 1
            End With

            With minimizeButton
                .BackgroundImage = myGraphics.Buttons.Minimize
                .Location = position
                position.X += .Width - 1
            End With

            With closeButton
                .BackgroundImage = myGraphics.Buttons.Close
                .Location = position
                position.X += .Width - 1
            End With

            ' The right cap closes the row, so X is not advanced after it.
            With closeButton_capR
                .BackgroundImage = myGraphics.Buttons.RightCapTransparency
                .Location = position
            End With

            ' Main submenu fanbuttons

            With subMenuButton_FCapL
                position.X = 10
                position.Y = 225
                .BackgroundImage = myGraphics.Buttons.LeftCap
                .Location = position
                ' This cap advances by width minus 2, so the fan row's first button overlaps it by
                ' two pixels instead of one.
                position.X += .Width - 2
            End With

            With subMenuButton_F1
                .BackgroundImage = myGraphics.Buttons.Fan1
                .Location = position
                position.X += .Width - 1
            End With

            With subMenuButton_F2
                .BackgroundImage = myGraphics.Buttons.Fan2
                .Location = position
                position.X += .Width - 1
            End With

            With subMenuButton_FCapR
                .BackgroundImage = myGraphics.Buttons.RightCap
                .Location = position
                position.X += .Width + 10
            End With

            ' Main submenu sensorbuttons

            With subMenuButton_TCapL
                ' The temperature row sits at Y=245, 20 pixels lower than the fan row at Y=225.
                position.X = 320
                position.Y = 245
                .BackgroundImage = myGraphics.Buttons.LeftCap
                .Location = position
                position.X += .Width - 1
            End With

            With subMenuButton_T1
                .BackgroundImage = myGraphics.Buttons.Temperature1
                .Location = position
                position.X += .Width - 1
            End With

            With subMenuButton_T2
                .BackgroundImage = myGraphics.Buttons.Temperature2
                .Location = position
                position.X += .Width - 1
            End With

            With subMenuButton_TCapR
                .BackgroundImage = myGraphics.Buttons.RightCap
                .Location = position
                ' The extra 10 pixels become the gap before the reset group, which continues on
                ' the same row after the temperature right cap.
                position.X += .Width + 10
            End With

            ' Reset button
            With subMenuButton_TempReset_LeftCap
                .BackgroundImage = myGraphics.Buttons.LeftCap
                .Location = position
                position.X += .Width - 1
            End With

            With subMenuButton_Reset
                .BackgroundImage = myGraphics.Buttons.TemperatureReset
                .Location = position
                position.X += .Width - 1
            End With

            With subMenuButton_TempReset_RightCap
                .BackgroundImage = myGraphics.Buttons.RightCap
                .Location = position
            End With

            ' Main submenu Fan+Sensorbutton - this part of the submenu is reuse for the fanwizard buttons "IncreaseMode, ResetSettings"

            position.X = subMenuButton_FCapL.Location.X
            ' The fan-wizard group starts at the fan row's left-cap location, so it occupies the
            ' same spot as the fan submenu.
            position.Y = subMenuButton_FCapL.Location.Y

            With Button_FW_LeftCap
                .BackgroundImage = myGraphics.Buttons.LeftCap
                .Location = position
                position.X += .Width - 1
            End With

            With Button_FW_SetMode
                .BackgroundImage = myGraphics.Buttons.FWMode
                .Location = position
                position.X += .Width - 1
            End With

            With Button_FW_RightCap
                .BackgroundImage = myGraphics.Buttons.RightCap
                .Location = position
            End With
            ' Only writes the comparison result to the debug output; it does not change the
            ' layout.
            Debug.Print(0 = objIniFile.GetInteger("OEM", "OEM", 1))
            ' OEM value 0, which is also what a missing key yields, selects a fixed menu row of
            ' temperature, graphs, fan setup and software setup; fan RPM and system info are not
            ' placed in this branch.
            If 0 = objIniFile.GetInteger("OEM", "OEM", 0) Then
                position.X = 35
                position.Y = 355

                ' The row starts at X=35+33+32=100 instead of 35.
                position.X += 33
                position.X += 32

                With menuButton_capL
                    .BackgroundImage = myGraphics.MenuButtons.LeftCap
                    .Location = position
                    position.X += .Width - 1
                End With

                With menuButton_temperature
                    .BackgroundImage = myGraphics.MenuButtons.Temperature
                    .Location = position
                    position.X += .Width - 1
                End With

                With menuButton_graphs
                    .BackgroundImage = myGraphics.MenuButtons.Graphs
                    .Location = position
                    position.X += .Width - 1
                End With

                With menuButton_fansettings
                    .BackgroundImage = myGraphics.MenuButtons.FanSetup
                    .Location = position
                    position.X += .Width - 1
                End With

                With menuButton_settings
                    .BackgroundImage = myGraphics.MenuButtons.SoftwareSetup
                    .Location = position
                    position.X += .Width - 1
                End With

                With menuButton_capR
                    .BackgroundImage = myGraphics.MenuButtons.RightCap
                    .Location = position
                End With
            Else
                ' Two passes: the first shifts the start X by 33 or 32 pixels for each button that
                ' is switched off, and the second places the caps and the buttons that are on.
                position.X = 35
                position.Y = 355

                ' Temperature, fan RPM and graph buttons default to on (1); fan setup and software
                ' setup default to off (0). With all defaults the start X is 35+32+33=100 and
                ' temperature, fan RPM, graphs and system info are placed.
                If 1 = objIniFile.GetInteger("MainButtons", "TemperatureButton", 1) Then
                Else
                    position.X += 33
                End If

                If 1 = objIniFile.GetInteger("MainButtons", "FanRPMButton", 1) Then
                Else
                    position.X += 32
                End If

                If 1 = objIniFile.GetInteger("MainButtons", "StatisticGrafButton", 1) Then
                Else
                    position.X += 33
                End If

                If 1 = objIniFile.GetInteger("MainButtons", "FanSensorSettingButton", 0) Then
                Else
                    position.X += 32
                End If

                If 1 = objIniFile.GetInteger("MainButtons", "SettingsButton", 0) Then
                Else
                    position.X += 33
                End If

                If 1 = objIniFile.GetInteger("MainButtons", "SystemInfoButton", 1) Then
                Else
                    position.X += 32
                End If

                ' The left cap goes at the offset start, and each placed button then advances X by
                ' its width minus 1.
                With menuButton_capL
                    .BackgroundImage = myGraphics.MenuButtons.LeftCap
                    .Location = position
                    position.X += .Width - 1
                End With

                ' For the three keys that default to 1, the first pass adds the offset for any
                ' value except 1, while this pass hides the button only when the value is exactly
                ' 0.
                If 0 = objIniFile.GetInteger("MainButtons", "TemperatureButton", 1) Then
                Else
                    With menuButton_temperature
                        .BackgroundImage = myGraphics.MenuButtons.Temperature
                        .Location = position
                        position.X += .Width - 1
                    End With
                End If

                If 0 = objIniFile.GetInteger("MainButtons", "FanRPMButton", 1) Then
                Else
                    With menuButton_fanrpm
                        .BackgroundImage = myGraphics.MenuButtons.FanRPM
                        .Location = position
                        position.X += .Width - 1
                    End With
                End If

                If 0 = objIniFile.GetInteger("MainButtons", "StatisticGrafButton", 1) Then
                Else
                    With menuButton_graphs
                        .BackgroundImage = myGraphics.MenuButtons.Graphs
                        .Location = position
                        position.X += .Width - 1
                    End With
                End If

                ' Fan setup and software setup are placed only when their value is exactly 1.
                If 1 = objIniFile.GetInteger("MainButtons", "FanSensorSettingButton", 0) Then
                    With menuButton_fansettings
                        .BackgroundImage = myGraphics.MenuButtons.FanSetup
                        .Location = position
                        position.X += .Width - 1
                    End With
                Else
                End If

                If 1 = objIniFile.GetInteger("MainButtons", "SettingsButton", 0) Then
                    With menuButton_settings
                        .BackgroundImage = myGraphics.MenuButtons.SoftwareSetup
                        .Location = position
                        position.X += .Width - 1
                    End With
                Else
                End If

                If 0 = objIniFile.GetInteger("MainButtons", "SystemInfoButton", 1) Then
                Else
                    With menuButton_systeminfo
                        .BackgroundImage = myGraphics.MenuButtons.SystemInfo
                        .Location = position
                        position.X += .Width - 1
                    End With
                End If

                ' The right cap ends the row wherever the last placed button left X.
                With menuButton_capR
                    .BackgroundImage = myGraphics.MenuButtons.RightCap
                    .Location = position
                End With
            End If

            ' The numbered "start" markers, and "stop" in the handler, show in the debug output
            ' how far execution got before an exception.
            Debug.Print("start")

            ' Menu and fan selections start at index 1; TemperatureIndex is not set here, so its
            ' current value decides which temperature button is highlighted.
            myRENSAZO.Software.MenuButtonIndex = 1
            myRENSAZO.Software.FanIndex = 1
            Debug.Print("start1")
            ' Setting Image on the selected button draws the click picture over its background
            ' image; if an index has no item, the exception skips the remaining lines and lands in
            ' the handler.
            MenuButtonCollection.Item(myRENSAZO.Software.MenuButtonIndex).image = myGraphics.MenuButtons.Click
            Debug.Print("start2")
            FanButtonCollection.Item(myRENSAZO.Software.FanIndex).image = myGraphics.Buttons.Click
            Debug.Print("start3")
            TempButtonCollection.Item(myRENSAZO.Software.TemperatureIndex).image = myGraphics.Buttons.Click
            Debug.Print("start4")
        Catch ex As Exception
            Debug.Print("stop")
            NotifyMsg("Error in " & Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the NumericUpDown and CheckBox skins by name prefix to controls three and four
    ''' levels below the form; top-level controls, their direct children and anything nested deeper
    ''' are never checked.
    ''' </summary>
    Private Sub InitializeGraphicControls()
        Try
            For Each menuContainer In Me.Controls
                For Each subMenuContainer In menuContainer.controls
                    For Each ingridient In subMenuContainer.controls
                        ' Strings.Left returns the whole name when it is shorter than the count,
                        ' so short names simply do not match; 16 and 11 are the lengths of the two
                        ' prefixes.
                        If Strings.Left(ingridient.name, 16) = "myNumericUpDown_" Then
                            ingridient.backgroundimage = myGraphics.NumericUpDown.NumericUpDown
                        End If

                        If Strings.Left(ingridient.name, 11) = "myCheckBox_" Then
                            ingridient.backgroundimage = myGraphics.CheckBox.CheckBox
                        End If
                    Next
                    ' Walks the same third-level controls again, this time as containers, so group
                    ' boxes inside a panel get their children skinned too.
                    For Each groupControl In subMenuContainer.controls
                        For Each ingridient In groupControl.controls
                            If Strings.Left(ingridient.name, 16) = "myNumericUpDown_" Then
                                ingridient.backgroundimage = myGraphics.NumericUpDown.NumericUpDown
                            End If

                            If Strings.Left(ingridient.name, 11) = "myCheckBox_" Then
                                ingridient.backgroundimage = myGraphics.CheckBox.CheckBox
                            End If
                        Next
                    Next
                Next

            Next
        Catch ex As Exception
            NotifyMsg("Error in " & Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ''' <summary>
    ''' Calls the four gauge setups in order under one handler; a later one runs only if the earlier
    ''' ones return without throwing.
    ''' </summary>
    Private Sub InitializeDundas()
        Try
            InitializeDundasTemperature()
            InitializeDundasFan()
            InitializeDundasChart()
            InitializeDundasKnob()
        Catch ex As Exception
            NotifyMsg("Error in " & Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ''' <summary>
    ''' Places the mode knob at (340,-10) so it reaches 10 pixels above its container's top edge,
    ''' then colors its labels, knob, major ticks and first range from the color scheme.
    ''' </summary>
    Private Sub InitializeDundasKnob()
        Try
            With ModeKnob
                .Left = 340
                .Top = -10
                .Width = 125
                ' Height copies Width, so changing the width alone keeps the gauge square.
                .Height = .Width

                ' All three mode labels start with the dimmed text color.
                .Labels.Item("Performance").TextColor = myGraphics.ColorScheme.Knob.TextDimmed.Color
                .Labels.Item("Silent").TextColor = myGraphics.ColorScheme.Knob.TextDimmed.Color
                .Labels.Item("User").TextColor = myGraphics.ColorScheme.Knob.TextDimmed.Color

                .CircularGauges.Item("Default").Knobs.Item("Default").FillColor = myGraphics.ColorScheme.Knob.KnobFill.Color
                .CircularGauges.Item("Default").Knobs.Item("Default").FillGradientEndColor = myGraphics.ColorScheme.Knob.KnobEnd.Color
                .CircularGauges.Item("Default").Knobs.Item("Default").CapFillColor = myGraphics.ColorScheme.Knob.KnobCapFill.Color
                .CircularGauges.Item("Default").Knobs.Item("Default").CapFillGradientEndColor = myGraphics.ColorScheme.Knob.KnobCapEnd.Color

                .CircularGauges.Item("Default").Scales.Item("Default").MajorTickMark.FillColor = myGraphics.ColorScheme.Knob.Scale.MajorTickFill.Color
                .CircularGauges.Item("Default").Scales.Item("Default").MajorTickMark.BorderColor = myGraphics.ColorScheme.Knob.Scale.MajorTickBorder.Color


                ' Only the first range (index 0) of the default gauge is recolored; any other
                ' ranges keep their designer colors.
                .CircularGauges.Item("Default").Ranges.Item(0).BorderColor = myGraphics.ColorScheme.Knob.RangeBorder.Color
                .CircularGauges.Item("Default").Ranges.Item(0).FillColor = myGraphics.ColorScheme.Knob.RangeFill.Color
                .CircularGauges.Item("Default").Ranges.Item(0).FillGradientEndColor = myGraphics.ColorScheme.Knob.RangeEnd.Color

            End With

        Catch ex As Exception
            ' Like the other handlers, a failure here is reported and the remaining color
            ' assignments are skipped.
            NotifyMsg("Error in " & Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub


#End Region


End Class
