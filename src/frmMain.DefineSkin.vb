' Holds two skin routines for the main form, each of which loads a fixed set of bitmaps from
' My.Resources and a fixed palette of colors into the form's shared myGraphics object. Both
' routines assign exactly the same set of myGraphics members, so calling one after the other
' replaces every skin value the earlier call stored. The Ocean routine is the only one that also
' writes a color straight onto a control. Neither routine draws anything; they only store values.
' Each wraps all of its assignments in a single Try block and reports any exception through
' NotifyMsg instead of letting it reach the caller.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the Night look: Night-prefixed images plus a palette of black, white and the grays
    ''' (51,51,51) and (102,102,102). No line reads a value written by another line, so the order of
    ''' the groups carries no meaning. The order does matter on failure: if a resource access or
    ''' setter throws part way down, the lines above have already taken effect and the lines below
    ''' keep the previous skin's values until the next complete call.
    ''' </summary>
    Private Sub InitializeSkin_NIGHT()
        Try
            '*************************************************************** INITIALIZE SKIN GRAPHICS ***************************************************************
            myGraphics.Buttons.LeftCap = My.Resources.Night_SubmenuButton_LeftCap
            myGraphics.Buttons.RightCap = My.Resources.Night_SubmenuButton_RightCap
            myGraphics.Buttons.LeftCapTransparency = My.Resources.Night_CloseButton_LeftCap
            myGraphics.Buttons.RightCapTransparency = My.Resources.Night_CloseButton_RightCap
            ' Click, Hover, ClickNotify, HoverNotify, ClickReset and HoverReset come from
            ' resources with no skin prefix, and the Ocean routine assigns the same ones, so these
            ' images stay the same whichever skin is loaded.
            myGraphics.Buttons.Click = My.Resources.SubmenuButton_Click
            ' The close, help and minimize click images are Night resources, and the Ocean routine
            ' reuses these same three.
            myGraphics.Buttons.ClickClose = My.Resources.Night_Close_Click
            myGraphics.Buttons.ClickHelp = My.Resources.Night_Help_Click
            myGraphics.Buttons.ClickMinimize = My.Resources.Night_Minimize_Click
            myGraphics.Buttons.ClickNotify = My.Resources.Close_Notify_Click
            myGraphics.Buttons.Hover = My.Resources.SubmenuButton_Hover
            myGraphics.Buttons.HoverNotify = My.Resources.Close_Notify_Hover
            ' The temperature and fan submenu groups share one set of three images (1, 2 and
            ' Reset), so replacing one of those resources changes both groups together.
            myGraphics.Buttons.Temperature1 = My.Resources.Night_SubmenuButton_1
            myGraphics.Buttons.Temperature2 = My.Resources.Night_SubmenuButton_2
            myGraphics.Buttons.TemperatureReset = My.Resources.Night_SubmenuButton_Reset
            myGraphics.Buttons.Fan1 = My.Resources.Night_SubmenuButton_1
            myGraphics.Buttons.Fan2 = My.Resources.Night_SubmenuButton_2
            myGraphics.Buttons.FanReset = My.Resources.Night_SubmenuButton_Reset
            myGraphics.Buttons.ClickReset = My.Resources.SubmenuButton_Click_Reset
            myGraphics.Buttons.HoverReset = My.Resources.SubmenuButton_Hover_Reset
            ' Four firmware button images share one hover image and one click image, set two lines
            ' further down.
            myGraphics.Buttons.FWBrowse = My.Resources.Night_Button_____
            myGraphics.Buttons.FWMode = My.Resources.Night_Button_SetMode
            myGraphics.Buttons.FWReset = My.Resources.Night_Button_Reset
            myGraphics.Buttons.FWUpdate = My.Resources.Night_Button_Update
            myGraphics.Buttons.HoverFW = My.Resources.Night_Button_FW_Hover
            myGraphics.Buttons.ClickFW = My.Resources.Night_Button_FW_Click
            ' Title-bar style buttons: close, minimize, help and the notify-window close button.
            myGraphics.Buttons.Close = My.Resources.Night_CloseButton
            myGraphics.Buttons.Minimize = My.Resources.Night_MinimizeButton
            myGraphics.Buttons.Help = My.Resources.Night_HelpButton
            myGraphics.Buttons.Notify = My.Resources.Night_Close_Notify

            ' Menu buttons are built from two caps, one shared hover overlay, one shared click
            ' overlay and one image per page. There are six page images here.
            myGraphics.MenuButtons.LeftCap = My.Resources.Night_MenuButton_LeftCap
            myGraphics.MenuButtons.RightCap = My.Resources.Night_MenuButton_RightCap
            myGraphics.MenuButtons.Hover = My.Resources.Night_MenuButton_Hover
            myGraphics.MenuButtons.Click = My.Resources.Night_MenuButton_Click
            myGraphics.MenuButtons.Temperature = My.Resources.Night_MenuButton_Dashboard
            myGraphics.MenuButtons.FanRPM = My.Resources.Night_MenuButton_FanRPM
            myGraphics.MenuButtons.Graphs = My.Resources.Night_MenuButton_Graphs
            myGraphics.MenuButtons.FanSetup = My.Resources.Night_MenuButton_Fan_Control
            myGraphics.MenuButtons.SystemInfo = My.Resources.Night_MenuButton_SystemInfo
            myGraphics.MenuButtons.SoftwareSetup = My.Resources.Night_MenuButton_Settings

            ' The checkbox is built from two layers: the box and a separate tick mark.
            myGraphics.CheckBox.CheckBox = My.Resources.Night_Checkbox
            myGraphics.CheckBox.TickMark = My.Resources.Night_Checkmark

            ' The numeric up/down control uses four state images (hover and click for each
            ' direction) on top of one base image.
            myGraphics.NumericUpDown.HoverDown = My.Resources.Night_NumericDown_Hover
            myGraphics.NumericUpDown.HoverUp = My.Resources.Night_NumericUp_Hover
            myGraphics.NumericUpDown.ClickDown = My.Resources.Night_NumericDown_Click
            myGraphics.NumericUpDown.ClickUp = My.Resources.Night_NumericUp_Click
            myGraphics.NumericUpDown.NumericUpDown = My.Resources.Night_NumericUpDownButton

            ' System-information buttons use their own pair of caps plus six category images, kept
            ' under the member names as they stand.
            myGraphics.SysInfoButtons.LeftCap = My.Resources.Night_SysInfoButton_LeftCap
            myGraphics.SysInfoButtons.RightCap = My.Resources.Night_SysInfoButton_RightCap
            myGraphics.SysInfoButtons.CPU = My.Resources.Night_SysInfoButton_CPU
            myGraphics.SysInfoButtons.BIOS = My.Resources.Night_SysInfoButton_BIOS
            myGraphics.SysInfoButtons.OS = My.Resources.Night_SysInfoButton_OS
            myGraphics.SysInfoButtons.MB = My.Resources.Night_SysInfoButton_Motherboard
            myGraphics.SysInfoButtons.VGA = My.Resources.Night_SysInfoButton_VGA
            myGraphics.SysInfoButtons.SC = My.Resources.Night_SysInfoButton_SoundCard

            ' 10.0! is a Single literal in points, the default unit of this Font constructor. Each
            ' call creates a new Font instance.
            myGraphics.ColorScheme.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular)

            ' General background and text colors, black on white.
            myGraphics.ColorScheme.General.Background.Color = System.Drawing.Color.Black
            myGraphics.ColorScheme.General.Text.Color = System.Drawing.Color.White

            ' The three-argument FromArgb sets alpha to 255, so (51,51,51) is an opaque dark gray.
            ' Each component goes through CType to Byte and back to Integer, which makes a
            ' constant outside 0 to 255 fail to compile rather than fail at run time. The same
            ' gray is reused for the temperature border, the back-frame fill and the dimmed
            ' digits.
            myGraphics.ColorScheme.Fan.Container.Border.Color = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
            ' Color.Empty does not equal Color.Transparent. Both have alpha 0, but Color equality
            ' also compares whether a value is empty or named, so code that tests IsEmpty treats
            ' the two differently.
            myGraphics.ColorScheme.Fan.Container.Background.Color = System.Drawing.Color.Empty

            myGraphics.ColorScheme.Fan.Gauge.Border.Color = System.Drawing.Color.Empty
            ' The gauge colors come in Fill and End pairs. With both set to black, the background
            ' pair gives a flat black. The back frame pair runs from the (51,51,51) gray to black.
            myGraphics.ColorScheme.Fan.Gauge.BackgroundEnd.Color = System.Drawing.Color.Black
            myGraphics.ColorScheme.Fan.Gauge.BackgroundFill.Color = System.Drawing.Color.Black
            myGraphics.ColorScheme.Fan.Gauge.BackFrameFill.Color = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
            myGraphics.ColorScheme.Fan.Gauge.BackFrameEnd.Color = System.Drawing.Color.Black
            myGraphics.ColorScheme.Fan.NumericDisplay.Text.Color = System.Drawing.Color.White
            ' Dimmed fan digits use the same (51,51,51) gray as the container border.
            myGraphics.ColorScheme.Fan.NumericDisplay.TextDimmed.Color = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
            ' The fan pointer is all white except for a gray border and a black cap end.
            myGraphics.ColorScheme.Fan.Pointer.Border.Color = System.Drawing.Color.Gray
            myGraphics.ColorScheme.Fan.Pointer.PointerFill.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Fan.Pointer.PointerEnd.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Fan.Pointer.PointerCapFill.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Fan.Pointer.PointerCapEnd.Color = System.Drawing.Color.Black
            ' Every scale tick and label on the fan gauge is white.
            myGraphics.ColorScheme.Fan.Scale.MajorTickFill.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Fan.Scale.MajorTickBorder.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Fan.Scale.MinorTickFill.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Fan.Scale.MinorTickBorder.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Fan.Scale.Label.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Fan.Label.Text.Color = System.Drawing.Color.White

            myGraphics.ColorScheme.Temperature.Container.Border.Color = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
            myGraphics.ColorScheme.Temperature.Container.Background.Color = System.Drawing.Color.Empty
            myGraphics.ColorScheme.Temperature.NumericDisplay.Text.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Temperature.NumericDisplay.TextDimmed.Color = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
            ' These are three fixed range colors, green, yellow and red, and the Ocean routine
            ' sets the same three. Which range applies to a reading is not decided here.
            myGraphics.ColorScheme.Temperature.NumericDisplay.RangeOK.Color = System.Drawing.Color.Green
            myGraphics.ColorScheme.Temperature.NumericDisplay.RangeCaution.Color = System.Drawing.Color.Yellow
            myGraphics.ColorScheme.Temperature.NumericDisplay.RangeAlert.Color = System.Drawing.Color.Red

            ' The chart and legend backgrounds use Color.Transparent rather than Color.Empty,
            ' unlike the containers above.
            myGraphics.ColorScheme.Chart.Background.Color = System.Drawing.Color.Transparent
            myGraphics.ColorScheme.Chart.Axis.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Chart.AxisText.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Chart.LegendBackground.Color = System.Drawing.Color.Transparent
            myGraphics.ColorScheme.Chart.LegendText.Color = System.Drawing.Color.White
            ' (255,255,0) has the same ARGB value as Color.Yellow. It is built with FromArgb, so
            ' it is not a named color, and Equals(Color.Yellow) returns False even though both
            ' draw identically.
            myGraphics.ColorScheme.Chart.ChartSeries1Color.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
            myGraphics.ColorScheme.Chart.ChartSeriesShadow.Color = System.Drawing.Color.White

            myGraphics.ColorScheme.Knob.Text.Color = System.Drawing.Color.White
            ' Knob dimmed text and knob fill share the lighter gray (102,102,102). The knob end
            ' takes the darker (51,51,51), which gives the knob a gradient from light to dark.
            myGraphics.ColorScheme.Knob.TextDimmed.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
            myGraphics.ColorScheme.Knob.KnobFill.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
            myGraphics.ColorScheme.Knob.KnobEnd.Color = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
            myGraphics.ColorScheme.Knob.KnobCapFill.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
            myGraphics.ColorScheme.Knob.KnobCapEnd.Color = System.Drawing.Color.Black
            ' The range band and every knob scale element use DarkGray, where the Ocean routine
            ' uses white.
            myGraphics.ColorScheme.Knob.RangeFill.Color = System.Drawing.Color.DarkGray
            myGraphics.ColorScheme.Knob.RangeEnd.Color = System.Drawing.Color.DarkGray
            myGraphics.ColorScheme.Knob.RangeBorder.Color = System.Drawing.Color.DarkGray
            myGraphics.ColorScheme.Knob.Scale.MajorTickBorder.Color = System.Drawing.Color.DarkGray
            myGraphics.ColorScheme.Knob.Scale.MajorTickFill.Color = System.Drawing.Color.DarkGray
            myGraphics.ColorScheme.Knob.Scale.MinorTickBorder.Color = System.Drawing.Color.DarkGray
            myGraphics.ColorScheme.Knob.Scale.MinorTickFill.Color = System.Drawing.Color.DarkGray
            myGraphics.ColorScheme.Knob.Scale.Label.Color = System.Drawing.Color.DarkGray

            ' The slider uses a black container with a white pointer and scale. The Ocean routine
            ' sets identical values.
            myGraphics.ColorScheme.Slider.Container.Background.Color = System.Drawing.Color.Black
            myGraphics.ColorScheme.Slider.Container.Border.Color = System.Drawing.Color.Black
            myGraphics.ColorScheme.Slider.Pointer.Border.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Slider.Pointer.PointerCapEnd.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Slider.Pointer.PointerCapFill.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Slider.Pointer.PointerEnd.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Slider.Pointer.PointerFill.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Slider.Scale.MajorTickFill.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Slider.Scale.MajorTickBorder.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Slider.Scale.MinorTickFill.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Slider.Scale.MinorTickBorder.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Slider.Scale.Label.Color = System.Drawing.Color.White

            ' The tray icon is black inside a DarkGray frame.
            myGraphics.ColorScheme.SysTray.NotifyIconColor.Color = System.Drawing.Color.Black
            myGraphics.ColorScheme.SysTray.NotifyIconFrame.Color = System.Drawing.Color.DarkGray

            ' The system-information area matches the general black background and white text.
            myGraphics.ColorScheme.SysInfo.Background.Color = System.Drawing.Color.Black
            myGraphics.ColorScheme.SysInfo.Text.Color = System.Drawing.Color.White

            ' The main frame and notify frame use Night images. The about frame uses the
            ' unprefixed Frame_small resource, while the Ocean routine uses Frame_small_ocean.
            myGraphics.Frame = My.Resources.Night_Frame_Main_ChillControlIV
            myGraphics.FrameAbout = My.Resources.Frame_small
            myGraphics.FrameNotify = My.Resources.Night_Frame_Notify
            '********************************************************* END INITIALIZE SKIN GRAPHICS ****************************************************************
        Catch ex As Exception
            ' GetCurrentMethod reads the name at run time. A failed resource load here therefore
            ' produces a message of the form "Error in InitializeSkin_NIGHT, " followed by the
            ' exception text, shown with the error icon. The exception is not rethrown, so the
            ' caller carries on with whatever myGraphics holds at that point.
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod.Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the Ocean look: Ocean-prefixed images plus a blue palette built around (0,51,153) and
    ''' (0,68,204). Several state images are still taken from Night or from unprefixed resources.
    ''' After filling myGraphics, it also sets one control's back color directly. It has the same
    ''' partial-update behavior on an exception as the Night routine.
    ''' </summary>
    Private Sub InitializeSkin_OCEAN()
        Try
            '*********************************************** INITIALIZE SKIN COLOR SCHEME ***********************************************************************
            myGraphics.Buttons.LeftCap = My.Resources.Ocean_SubmenuButton_LeftCap
            myGraphics.Buttons.RightCap = My.Resources.Ocean_SubmenuButton_RightCap
            myGraphics.Buttons.LeftCapTransparency = My.Resources.Ocean_CloseButton_LeftCap
            myGraphics.Buttons.RightCapTransparency = My.Resources.Ocean_CloseButton_RightCap
            ' Hover and Click are assigned in a different order than in the Night routine. The
            ' assignments are independent, so the resulting values are the same.
            myGraphics.Buttons.Hover = My.Resources.SubmenuButton_Hover
            myGraphics.Buttons.Click = My.Resources.SubmenuButton_Click
            ' These click images are taken from Night resources, so Ocean shares them with the
            ' Night skin.
            myGraphics.Buttons.ClickClose = My.Resources.Night_Close_Click
            myGraphics.Buttons.ClickHelp = My.Resources.Night_Help_Click
            myGraphics.Buttons.ClickMinimize = My.Resources.Night_Minimize_Click
            ' Notify is set in the middle of this group rather than at the end as in the Night
            ' routine. It is still an Ocean-specific image.
            myGraphics.Buttons.Notify = My.Resources.Ocean_Close_Notify
            myGraphics.Buttons.ClickNotify = My.Resources.Close_Notify_Click
            myGraphics.Buttons.HoverNotify = My.Resources.Close_Notify_Hover
            ' As in the Night routine, the temperature and fan groups point at the same three
            ' Ocean images.
            myGraphics.Buttons.Temperature1 = My.Resources.Ocean_SubmenuButton_1
            myGraphics.Buttons.Temperature2 = My.Resources.Ocean_SubmenuButton_2
            myGraphics.Buttons.TemperatureReset = My.Resources.Ocean_SubmenuButton_Reset
            myGraphics.Buttons.Fan1 = My.Resources.Ocean_SubmenuButton_1
            myGraphics.Buttons.Fan2 = My.Resources.Ocean_SubmenuButton_2
            myGraphics.Buttons.FanReset = My.Resources.Ocean_SubmenuButton_Reset
            myGraphics.Buttons.ClickReset = My.Resources.SubmenuButton_Click_Reset
            myGraphics.Buttons.HoverReset = My.Resources.SubmenuButton_Hover_Reset
            myGraphics.Buttons.FWBrowse = My.Resources.Ocean_Button_____
            myGraphics.Buttons.FWMode = My.Resources.Ocean_Button_SetMode
            myGraphics.Buttons.FWReset = My.Resources.Ocean_Button_Reset
            myGraphics.Buttons.FWUpdate = My.Resources.Ocean_Button_Update
            ' The firmware hover and click overlays are the Night ones, while the four firmware
            ' button faces above are Ocean images.
            myGraphics.Buttons.HoverFW = My.Resources.Night_Button_FW_Hover
            myGraphics.Buttons.ClickFW = My.Resources.Night_Button_FW_Click
            myGraphics.Buttons.Close = My.Resources.Ocean_CloseButton
            myGraphics.Buttons.Minimize = My.Resources.Ocean_MinimizeButton
            myGraphics.Buttons.Help = My.Resources.Ocean_HelpButton

            ' The menu caps and page images are Ocean resources. Two page images come from
            ' resources whose names contain SysInfoButton.
            myGraphics.MenuButtons.LeftCap = My.Resources.Ocean_MenuButton_LeftCap
            myGraphics.MenuButtons.RightCap = My.Resources.Ocean_MenuButton_RightCap
            ' The menu hover and click overlays are shared with the Night skin.
            myGraphics.MenuButtons.Hover = My.Resources.Night_MenuButton_Hover
            myGraphics.MenuButtons.Click = My.Resources.Night_MenuButton_Click
            myGraphics.MenuButtons.Temperature = My.Resources.Ocean_SysInfoButton_Dashboard
            myGraphics.MenuButtons.FanRPM = My.Resources.Ocean_MenuButton_FanRPM
            myGraphics.MenuButtons.Graphs = My.Resources.Ocean_MenuButton_Graphs
            myGraphics.MenuButtons.FanSetup = My.Resources.Ocean_SysInfoButton_Fan_Control
            myGraphics.MenuButtons.SystemInfo = My.Resources.Ocean_MenuButton_SystemInfo
            myGraphics.MenuButtons.SoftwareSetup = My.Resources.Ocean_MenuButton_Settings

            myGraphics.CheckBox.CheckBox = My.Resources.Ocean_Checkbox
            myGraphics.CheckBox.TickMark = My.Resources.Ocean_Checkmark

            ' The four numeric up/down state images are the Night ones. Only the base image at the
            ' end of this group is Ocean-specific.
            myGraphics.NumericUpDown.HoverDown = My.Resources.Night_NumericDown_Hover
            myGraphics.NumericUpDown.HoverUp = My.Resources.Night_NumericUp_Hover
            myGraphics.NumericUpDown.ClickDown = My.Resources.Night_NumericDown_Click
            myGraphics.NumericUpDown.ClickUp = My.Resources.Night_NumericUp_Click
            myGraphics.NumericUpDown.NumericUpDown = My.Resources.Ocean_NumericUpDownButton

            ' The system-information caps and six category images are all Ocean resources.
            myGraphics.SysInfoButtons.LeftCap = My.Resources.Ocean_SysInfoButton_LeftCap
            myGraphics.SysInfoButtons.RightCap = My.Resources.Ocean_SysInfoButton_RightCap
            myGraphics.SysInfoButtons.CPU = My.Resources.Ocean_SysInfoButton_CPU
            myGraphics.SysInfoButtons.BIOS = My.Resources.Ocean_SysInfoButton_BIOS
            myGraphics.SysInfoButtons.OS = My.Resources.Ocean_SysInfoButton_OS
            myGraphics.SysInfoButtons.MB = My.Resources.Ocean_SysInfoButton_Motherboard
            myGraphics.SysInfoButtons.VGA = My.Resources.Ocean_SysInfoButton_VGA
            myGraphics.SysInfoButtons.SC = My.Resources.Ocean_SysInfoButton_SoundCard

            ' The font is identical to the Night skin: Verdana, 10 points, regular.
            myGraphics.ColorScheme.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular)

            ' (0,51,153) is the base blue. The same triple is reused for the knob cap end, the
            ' tray icon frame, the system-information background and InfoBoxmain, so a change of
            ' shade must be made in all five places.
            myGraphics.ColorScheme.General.Background.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
            myGraphics.ColorScheme.General.Text.Color = System.Drawing.Color.White

            ' The container border keeps the (51,51,51) gray used by the Night skin, and the
            ' container background is again Color.Empty.
            myGraphics.ColorScheme.Fan.Container.Border.Color = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
            myGraphics.ColorScheme.Fan.Container.Background.Color = System.Drawing.Color.Empty

            myGraphics.ColorScheme.Fan.Gauge.Border.Color = System.Drawing.Color.Empty
            ' The background fill and end are both (0,68,204), giving a flat blue. The back frame
            ' fades from (0,68,204) to the much lighter (179,205,255).
            myGraphics.ColorScheme.Fan.Gauge.BackgroundEnd.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(204, Byte), Integer))
            myGraphics.ColorScheme.Fan.Gauge.BackgroundFill.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(204, Byte), Integer))
            myGraphics.ColorScheme.Fan.Gauge.BackFrameFill.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(204, Byte), Integer))
            myGraphics.ColorScheme.Fan.Gauge.BackFrameEnd.Color = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(255, Byte), Integer))
            myGraphics.ColorScheme.Fan.NumericDisplay.Text.Color = System.Drawing.Color.White
            ' Dimmed fan digits take the same (0,68,204) as the gauge background, where the Night
            ' skin uses its border gray.
            myGraphics.ColorScheme.Fan.NumericDisplay.TextDimmed.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(204, Byte), Integer))
            ' The pointer, scale and label colors match the Night skin exactly.
            myGraphics.ColorScheme.Fan.Pointer.Border.Color = System.Drawing.Color.Gray
            myGraphics.ColorScheme.Fan.Pointer.PointerFill.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Fan.Pointer.PointerEnd.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Fan.Pointer.PointerCapFill.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Fan.Pointer.PointerCapEnd.Color = System.Drawing.Color.Black
            myGraphics.ColorScheme.Fan.Scale.MajorTickFill.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Fan.Scale.MajorTickBorder.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Fan.Scale.MinorTickFill.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Fan.Scale.MinorTickBorder.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Fan.Scale.Label.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Fan.Label.Text.Color = System.Drawing.Color.White

            ' Temperature text is white. Dimmed text reuses (0,68,204), and the range colors are
            ' the same green, yellow and red as in Night.
            myGraphics.ColorScheme.Temperature.Container.Border.Color = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
            myGraphics.ColorScheme.Temperature.Container.Background.Color = System.Drawing.Color.Empty
            myGraphics.ColorScheme.Temperature.NumericDisplay.Text.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Temperature.NumericDisplay.TextDimmed.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(204, Byte), Integer))
            myGraphics.ColorScheme.Temperature.NumericDisplay.RangeOK.Color = System.Drawing.Color.Green
            myGraphics.ColorScheme.Temperature.NumericDisplay.RangeCaution.Color = System.Drawing.Color.Yellow
            myGraphics.ColorScheme.Temperature.NumericDisplay.RangeAlert.Color = System.Drawing.Color.Red

            ' The chart colors are identical to the Night skin, including the unnamed (255,255,0)
            ' series color.
            myGraphics.ColorScheme.Chart.Background.Color = System.Drawing.Color.Transparent
            myGraphics.ColorScheme.Chart.Axis.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Chart.AxisText.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Chart.LegendBackground.Color = System.Drawing.Color.Transparent
            myGraphics.ColorScheme.Chart.LegendText.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Chart.ChartSeries1Color.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
            myGraphics.ColorScheme.Chart.ChartSeriesShadow.Color = System.Drawing.Color.White

            ' The knob fill (128,171,255) fades to (0,68,204). The cap runs from (255,255,255),
            ' which is built with FromArgb and so is not the named Color.White, to the base blue.
            myGraphics.ColorScheme.Knob.Text.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Knob.TextDimmed.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(204, Byte), Integer))
            myGraphics.ColorScheme.Knob.KnobFill.Color = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(255, Byte), Integer))
            myGraphics.ColorScheme.Knob.KnobEnd.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(204, Byte), Integer))
            myGraphics.ColorScheme.Knob.KnobCapFill.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
            myGraphics.ColorScheme.Knob.KnobCapEnd.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
            ' The range band and scale are white here, where the Night skin uses DarkGray.
            myGraphics.ColorScheme.Knob.RangeFill.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Knob.RangeEnd.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Knob.RangeBorder.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Knob.Scale.MajorTickBorder.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Knob.Scale.MajorTickFill.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Knob.Scale.MinorTickBorder.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Knob.Scale.MinorTickFill.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Knob.Scale.Label.Color = System.Drawing.Color.White

            ' The slider colors repeat the Night values line for line, including the black
            ' container.
            myGraphics.ColorScheme.Slider.Container.Background.Color = System.Drawing.Color.Black
            myGraphics.ColorScheme.Slider.Container.Border.Color = System.Drawing.Color.Black
            myGraphics.ColorScheme.Slider.Pointer.Border.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Slider.Pointer.PointerCapEnd.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Slider.Pointer.PointerCapFill.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Slider.Pointer.PointerEnd.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Slider.Pointer.PointerFill.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Slider.Scale.MajorTickFill.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Slider.Scale.MajorTickBorder.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Slider.Scale.MinorTickFill.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Slider.Scale.MinorTickBorder.Color = System.Drawing.Color.White
            myGraphics.ColorScheme.Slider.Scale.Label.Color = System.Drawing.Color.White

            ' The tray icon uses the lighter blue inside a base-blue frame.
            myGraphics.ColorScheme.SysTray.NotifyIconColor.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(204, Byte), Integer))
            myGraphics.ColorScheme.SysTray.NotifyIconFrame.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))

            ' The system-information area uses the base blue and white text, the same as the
            ' general colors above.
            myGraphics.ColorScheme.SysInfo.Background.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
            myGraphics.ColorScheme.SysInfo.Text.Color = System.Drawing.Color.White

            ' This is the only line in either routine that writes to a control instead of
            ' myGraphics, so it takes effect on InfoBoxmain immediately. The Night routine has no
            ' matching line, so this back color is changed only here.
            InfoBoxmain.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))

            ' The main and notify frames are Ocean images. The about frame uses Frame_small_ocean
            ' instead of the unprefixed Frame_small.
            myGraphics.Frame = My.Resources.Ocean_Frame_Main_ChillControlIV
            myGraphics.FrameAbout = My.Resources.Frame_small_ocean
            myGraphics.FrameNotify = My.Resources.Ocean_Frame_Notify
            '************************************************* END INITIALIZE SKIN COLOR SCHEME **********************************************************************
        Catch ex As Exception
            ' On failure the message reads "Error in InitializeSkin_OCEAN, " followed by the
            ' exception text. The exception is swallowed, so assignments that ran before it stay
            ' in place, and that includes InfoBoxmain if the failure came after it was set.
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod.Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub
End Class
