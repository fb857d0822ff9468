' Partial form code that ties the settings editors, the notification tray icon and a few helpers
' to the shared myRENSAZO model. Each settings text box writes its parsed value into myRENSAZO, at
' the temperature or fan slot picked by Software.TemperatureIndex or Software.FanIndex. A single
' tray NotifyIcon shows the current reading of the first temperature gauge as a drawn 16x16 icon,
' and its context menu is dispatched by item text to change running mode or skin, open forms,
' restore defaults, show the firmware panel or exit. Menu check marks rely on ClearMenuSelection
' running before UpdateSysTrayMenu. Every failure is routed through NotifyMsg, which logs the text
' and shows the notification form; a timer writes periodic log entries, and a WMI query fills the
' info list box with BIOS data.
Imports System.Reflection
Imports DundasWinGauge

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One shared handler serves every settings editor: it matches the sender's Name against each
    ''' control's Name and copies that control's text into the model, so the list in Handles and the
    ''' Case list must be kept in step when a control is added.
    ''' </summary>
    Private Sub Settings_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles myNumericUpDownTextBox_TempAlarmThreshold.TextChanged, myNumericUpDownTextBox_FanAlarmHysteresis.TextChanged, myNumericUpDownTextBox_P.TextChanged, myNumericUpDownTextBox_I.TextChanged, myNumericUpDownTextBox_D.TextChanged, TextBox_TempName.TextChanged, myNumericUpDownTextBox_ColorR.TextChanged, myNumericUpDownTextBox_ColorG.TextChanged, myNumericUpDownTextBox_ColorB.TextChanged, myNumericUpDownTextBox_LCDBacklight.TextChanged, myNumericUpDownTextBox_LCDContrast.TextChanged, myTextBox_LCDUser2.TextChanged, myNumericUpDownTextBox_TempDelay.TextChanged, TextBox_FanName.TextChanged, myNumericUpDownTextBox_FanAlarmThreshold.TextChanged, myNumericUpDownTextBox_Setpoint.TextChanged, myNumericUpDownTextBox_SensorInput.TextChanged, myNumericUpDownTextBox_LogInterval.TextChanged, myNumericUpDownTextBox_Statistics.TextChanged, myTextBox_LCDUser.TextChanged
        Try
            ' The Name lookup is late bound on Object, so any sender that has a Name member works
            ' here.
            Select Case sender.name
                ' In a Visual Basic string comparison Nothing equals the empty string, so a sender
                ' without a name lands here and is ignored.
                Case Nothing
                    'ignore
                Case TextBox_TempName.Name
                    ' Names are shown on the gauges, so after a rename the gauge controls are
                    ' refreshed right away; the other temperature fields only update the model.
                    myRENSAZO.Temperature(myRENSAZO.Software.TemperatureIndex).Name = TextBox_TempName.Text
                    UpdateDundasControls()
                Case myNumericUpDownTextBox_TempAlarmThreshold.Name
                    ' Val reads the leading number and stops at the first invalid character, so
                    ' "45abc" gives 45 and an empty or non-numeric text gives 0 rather than
                    ' throwing.
                    myRENSAZO.Temperature(myRENSAZO.Software.TemperatureIndex).Alarm.Threshold = Val(myNumericUpDownTextBox_TempAlarmThreshold.Text)
                Case myNumericUpDownTextBox_TempDelay.Name
                    myRENSAZO.Temperature(myRENSAZO.Software.TemperatureIndex).Alarm.Delay = Val(myNumericUpDownTextBox_TempDelay.Text)
                Case TextBox_FanName.Name
                    myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Name = TextBox_FanName.Text
                    UpdateDundasControls()
                Case myNumericUpDownTextBox_FanAlarmThreshold.Name
                    myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Alarm.Threshold = Val(myNumericUpDownTextBox_FanAlarmThreshold.Text)
                Case myNumericUpDownTextBox_FanAlarmHysteresis.Name
                    ' The hysteresis box writes into the fan alarm's Delay field.
                    myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Alarm.Delay = Val(myNumericUpDownTextBox_FanAlarmHysteresis.Text)
                Case myNumericUpDownTextBox_Setpoint.Name
                    myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Regulation.Setpoint = Val(myNumericUpDownTextBox_Setpoint.Text)
                    ' Only the setpoint and sensor-input edits raise SettingsChanged; the PID
                    ' gains, alarm values and display settings below do not set the flag.
                    SettingsChanged = True
                Case myNumericUpDownTextBox_SensorInput.Name
                    myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Regulation.SensorInput = Val(myNumericUpDownTextBox_SensorInput.Text)
                    SettingsChanged = True
                Case myNumericUpDownTextBox_P.Name
                    myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Regulation.P = Val(myNumericUpDownTextBox_P.Text)
                Case myNumericUpDownTextBox_I.Name
                    myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Regulation.I = Val(myNumericUpDownTextBox_I.Text)
                Case myNumericUpDownTextBox_D.Name
                    myRENSAZO.Fan(myRENSAZO.Software.FanIndex).Regulation.D = Val(myNumericUpDownTextBox_D.Text)
                Case myNumericUpDownTextBox_LogInterval.Name
                    myRENSAZO.Software.LogInterval = Val(myNumericUpDownTextBox_LogInterval.Text)
                Case myNumericUpDownTextBox_Statistics.Name
                    myRENSAZO.Software.Statistics = Val(myNumericUpDownTextBox_Statistics.Text)
                Case myNumericUpDownTextBox_ColorR.Name
                    ' Each colour channel is stored on its own, and UpdateLEDColor is called after
                    ' every change so the preview follows each keystroke.
                    myRENSAZO.Software.LCDLEDDisplays.LED_ColorR = Val(myNumericUpDownTextBox_ColorR.Text)
                    UpdateLEDColor()
                Case myNumericUpDownTextBox_ColorG.Name
                    myRENSAZO.Software.LCDLEDDisplays.LED_ColorG = Val(myNumericUpDownTextBox_ColorG.Text)
                    UpdateLEDColor()
                Case myNumericUpDownTextBox_ColorB.Name
                    myRENSAZO.Software.LCDLEDDisplays.LED_ColorB = Val(myNumericUpDownTextBox_ColorB.Text)
                    UpdateLEDColor()
                Case myNumericUpDownTextBox_LCDBacklight.Name
                    myRENSAZO.Software.LCDLEDDisplays.LCDBacklight = Val(myNumericUpDownTextBox_LCDBacklight.Text)
                Case myNumericUpDownTextBox_LCDContrast.Name
                    myRENSAZO.Software.LCDLEDDisplays.LCDContrast = Val(myNumericUpDownTextBox_LCDContrast.Text)
                Case myTextBox_LCDUser.Name
                    ' The two user text boxes fill the two halves of the LCD text, split into the
                    ' 0-19 and 20-39 fields.
                    myRENSAZO.Software.LCDLEDDisplays.LCDText0_19 = myTextBox_LCDUser.Text
                Case myTextBox_LCDUser2.Name
                    myRENSAZO.Software.LCDLEDDisplays.LCDText20_39 = myTextBox_LCDUser2.Text
            End Select
        Catch ex As Exception
            ' Errors raised while applying a value are reported through the notification window
            ' instead of being thrown back into the TextChanged event.
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ''' <summary>
    ''' Shared sink for messages and errors: the text is logged first and then shown on the
    ''' notification form with the given icon.
    ''' </summary>
    Public Sub NotifyMsg(ByVal txt As String, ByVal img As Image)
        Try
            ' Logging comes before any use of the notification form, so the message is kept even
            ' when showing the form fails.
            WriteToErrorLog(LOG_ENTRY, txt)
            frmNotification.NotifyMsgIcon.Image = img
            frmNotification.lblNotifyMessage.Text = txt
            frmNotification.BackgroundImage = myGraphics.FrameNotify
            ' myNOTIFYSHOW is set on the notification form before Show is called.
            frmNotification.myNOTIFYSHOW = 1000
            frmNotification.Show()
        Catch ex As Exception
            ' The catch only logs and does not call NotifyMsg again, which keeps a broken
            ' notification form from recursing.
            WriteToErrorLog(LOG_ENTRY, "Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' On each tick one log entry is written, and the interval used for the next tick is
    ''' recalculated from the current setting.
    ''' </summary>
    Private Sub Timer_LogEntry_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_LogEntry.Tick
        Try
            ' LogInterval is in seconds: 5 gives 5000 ms, and 0 or a negative value falls back to
            ' 1000 ms so the timer never gets a zero interval. A new value takes effect from the
            ' next tick.
            Timer_LogEntry.Interval = IIf(myRENSAZO.Software.LogInterval < 1, 1000, myRENSAZO.Software.LogInterval * 1000)
            WriteToLog(LOG_ENTRY)
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the help page in the default browser.
    ''' </summary>
    Private Shared Sub OpenHelp()
        ' Mono on Linux never hands a web address on to xdg-open itself, so it is named here.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", "http://www.help.example/ccvhelp")
            Return
        End If
        Process.Start("http://www.help.example/ccvhelp")
    End Sub
#Region "SysTrayIcon"
    ''' <summary>
    ''' SUBMENU_MODE clears the operating mode items and SUBMENU_SKIN the skin items; any other index does
    ''' nothing. Call this before UpdateSysTrayMenu so that only one item per group stays checked.
    ''' </summary>
    Private Sub ClearMenuSelection(ByVal index As Integer)
        ' Resetting check marks is kept apart from setting them so that UpdateSysTrayMenu can
        ' simply mark the active item.
        Try
            If index = SUBMENU_MODE Then
                itemPerformance.Checked = False
                itemSilent.Checked = False
                itemUser.Checked = False
            ElseIf index = SUBMENU_SKIN Then
                itemNight.Checked = False
                itemOcean.Checked = False
            End If
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ''' <summary>
    ''' This is Shared, so it reaches the form through the frmMain default instance. It dispatches
    ''' on the menu item's text via ToString, so renaming a menu item's Text breaks its action. The
    ''' "Extreme" item maps to MODE_PERFORMANCE.
    ''' </summary>
    Private Shared Sub SysTray_MenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Each test checks whether the clicked item's text contains a keyword, so every
            ' matching block runs; an item whose text held two keywords would trigger both
            ' actions.
            If sender.ToString.Contains(myPERFORMANCE) Then
                frmMain.ClearMenuSelection(SUBMENU_MODE)
                frmMain.myRENSAZO.Software.RunningMode = MODE_PERFORMANCE
            End If
            If sender.ToString.Contains(mySILENT) Then
                frmMain.ClearMenuSelection(SUBMENU_MODE)
                frmMain.myRENSAZO.Software.RunningMode = MODE_SILENT
            End If
            If sender.ToString.Contains(myUSER) Then
                frmMain.ClearMenuSelection(SUBMENU_MODE)
                frmMain.myRENSAZO.Software.RunningMode = MODE_USER
            End If
            ' Runs on every click, not only on mode items, so the mode check mark and the knob are
            ' refreshed whatever was clicked.
            frmMain.UpdateSysTrayMenu(SUBMENU_MODE)

            If sender.ToString.Contains(myOCEAN) Then
                ' Choosing the skin that is already active does nothing, which avoids a needless
                ' restart.
                If frmMain.myRENSAZO.Software.SelectedSkin <> SKIN_OCEAN Then
                    frmMain.ClearMenuSelection(SUBMENU_SKIN)
                    frmMain.myRENSAZO.Software.SelectedSkin = SKIN_OCEAN
                    ' The application restarts so that the new skin is applied; the selection is
                    ' set on the model before the restart.
                    Application.Restart()
                End If
            End If
            If sender.ToString.Contains(myNIGHT) Then
                If frmMain.myRENSAZO.Software.SelectedSkin <> SKIN_NIGHT Then
                    frmMain.ClearMenuSelection(SUBMENU_SKIN)
                    frmMain.myRENSAZO.Software.SelectedSkin = SKIN_NIGHT
                    Application.Restart()
                End If
            End If
            ' Like the mode refresh above, this runs for every menu click.
            frmMain.UpdateSysTrayMenu(SUBMENU_SKIN)

            If sender.ToString.Contains(mySYSINFO) Then
            End If
            If sender.ToString.Contains(myABOUT) Then
                frmAbout.Show()
            End If
            If sender.ToString.Contains(myHELP) Then
                OpenHelp()

            End If
            ' Shows the form without changing its window state; the double-click handler below
            ' also restores it from minimized.
            If sender.ToString.Contains(myOPEN) Then
                frmMain.Show()
            End If
            If sender.ToString.Contains(myRESTORE) Then
                ' Defaults are loaded and saved before the restart, so the restarted process
                ' starts from the factory settings.
                frmMain.LoadFactoryDefaults()
                frmMain.SaveMySettings()
                Application.Restart()
            End If
            ' Hides every other panel first so that only the firmware update panel is visible.
            If sender.ToString.Contains(myUPDATE) Then
                frmMain.PanelTemperature.Hide()
                frmMain.PanelFanRPM.Hide()
                frmMain.PanelGraphs.Hide()
                frmMain.PanelFanSettings.Hide()
                frmMain.PanelSystemInfo.Hide()
                frmMain.PanelSettings.Hide()
                frmMain.PanelFWUpdate.Show()
            End If
            ' Ends the message loop.
            If sender.ToString.Contains(myEXIT) Then
                Application.Exit()
            End If
        Catch ex As Exception
            frmMain.NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking the tray icon brings the main form back, showing it and returning it to
    ''' normal size if it was minimized.
    ''' </summary>
    Private Shared Sub SysTray_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            frmMain.Show()
            frmMain.WindowState = FormWindowState.Normal
        Catch ex As Exception
            frmMain.NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the tray icon and its menu. Handlers are attached first, then the menu tree is
    ''' assembled and given to the icon, and check marks are set last from the current mode and
    ''' skin.
    ''' </summary>
    Private Sub InitializeSysTrayIcons()
        Try
            'initialize icons
            SystrayIcons(1) = New NotifyIcon
            'assign properties
            SystrayIcons(1).Visible = myRENSAZO.Temperature(1).VisibleInSystemTray 'Boolean
            ' The icon's image and tooltip come from UpdateSysTrayIcons, which also shows or hides
            ' the icon from the same VisibleInSystemTray flag.
            AddHandler SystrayIcons(1).DoubleClick, AddressOf SysTray_DoubleClick
            UpdateSysTrayIcons()

            ' All menu items share one handler, which tells them apart by their text.
            AddHandler itemPerformance.Click, AddressOf SysTray_MenuClick
            AddHandler itemSilent.Click, AddressOf SysTray_MenuClick
            AddHandler itemUser.Click, AddressOf SysTray_MenuClick

            AddHandler itemNight.Click, AddressOf SysTray_MenuClick
            AddHandler itemOcean.Click, AddressOf SysTray_MenuClick

            AddHandler itemSystemInfo.Click, AddressOf SysTray_MenuClick
            AddHandler itemAbout.Click, AddressOf SysTray_MenuClick
            AddHandler itemHelp.Click, AddressOf SysTray_MenuClick
            AddHandler itemOpen.Click, AddressOf SysTray_MenuClick
            AddHandler itemRestore.Click, AddressOf SysTray_MenuClick
            AddHandler itemUpdate.Click, AddressOf SysTray_MenuClick
            AddHandler itemExit.Click, AddressOf SysTray_MenuClick

            ' Mode and skin items go into submenus; itemLine, itemLine2 and itemLine3 are added
            ' between the groups.
            myMenu.MenuItems.Add(itemMode)
            itemMode.MenuItems.Add(itemPerformance)
            itemMode.MenuItems.Add(itemSilent)
            itemMode.MenuItems.Add(itemUser)
            myMenu.MenuItems.Add(itemSkin)
            itemSkin.MenuItems.Add(itemNight)
            itemSkin.MenuItems.Add(itemOcean)
            myMenu.MenuItems.Add(itemLine)
            myMenu.MenuItems.Add(itemAbout)
            myMenu.MenuItems.Add(itemHelp)
            myMenu.MenuItems.Add(itemLine2)
            myMenu.MenuItems.Add(itemOpen)
            myMenu.MenuItems.Add(itemRestore)
            myMenu.MenuItems.Add(itemUpdate)
            myMenu.MenuItems.Add(itemLine3)
            myMenu.MenuItems.Add(itemExit)

            ' The menu is attached before the check marks are set, so the icon's menu shows the
            ' right state as soon as it is opened.
            SystrayIcons(1).ContextMenu = myMenu
            UpdateSysTrayMenu(SUBMENU_MODE)
            UpdateSysTrayMenu(SUBMENU_SKIN)
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the current temperature of the first gauge as text on a 16x16 bitmap, converts it to
    ''' an icon for the tray, and hides the icon when the first temperature is not set to show in
    ''' the tray.
    ''' </summary>
    Private Sub UpdateSysTrayIcons()
        Try
            'see: http://www.vbforums.com/archive/index.php/t-487286.html
            Dim g As Graphics
            Dim bmp As Bitmap
            Dim Hicon As IntPtr
            Dim val As Double
            Dim drawFont As Drawing.Font

            ' The brush and pen are created on every call and disposed at the end, whether or not
            ' anything is drawn.
            Dim drawBrush As SolidBrush = New SolidBrush(myGraphics.ColorScheme.SysTray.NotifyIconColor.Color)
            Dim myPen As New Pen(myGraphics.ColorScheme.SysTray.NotifyIconFrame.Color)

            ' Visibility is reapplied on every refresh, so changing the setting takes effect on
            ' the next update.
            SystrayIcons(1).Visible = myRENSAZO.Temperature(1).VisibleInSystemTray
            If myRENSAZO.Temperature(1).VisibleInSystemTray Then
                SystrayIcons(1).Text = myRENSAZO.Temperature(1).Name

                ' The frame rectangle is drawn from 0,0 to 15,15, which covers the full 16-pixel
                ' width.
                bmp = New Bitmap(16, 16)
                g = Graphics.FromImage(bmp)
                g.DrawRectangle(myPen, 0, 0, 15, 15)
                ' The value is read from the "Current" numeric indicator of the first temperature
                ' gauge, not directly from the model.
                val = TempGaugeCollection(1).NumericIndicators("Current").Value

                ' Three-digit readings get a 6 pt font so they fit in 16 pixels: 100 uses 6 pt, 99
                ' uses 8 pt. NaN fails this test and uses 8 pt.
                If val > 99 Then
                    drawFont = New Drawing.Font("Verdana", 6.0, Drawing.FontStyle.Regular)
                Else
                    drawFont = New Drawing.Font("Verdana", 8.0, Drawing.FontStyle.Regular)
                End If
                ' A missing (NaN) or negative reading is drawn as "xx"; otherwise the value is
                ' rounded, so 42.6 is drawn as 43.
                If Double.IsNaN(val) Or val < 0 Then
                    g.DrawString("xx", drawFont, drawBrush, -1, 1)
                Else
                    g.DrawString(System.Math.Round(val), drawFont, drawBrush, -1, 1)
                End If
                ' GetHicon creates an unmanaged icon handle, which is wrapped by Icon.FromHandle
                ' and assigned to the tray icon.
                Hicon = bmp.GetHicon
                Dim ico As Icon = Icon.FromHandle(Hicon)
                SystrayIcons(1).Icon = ico
                DestroyIcon(ico.Handle)
                bmp.Dispose()
                g.Dispose()
                ico.Dispose()
                drawFont.Dispose()
            End If
            ' Disposed outside the If because they are created before the visibility check.
            drawBrush.Dispose()
            myPen.Dispose()
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
            WriteToErrorLog(LOG_ENTRY, ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the check mark for the active skin or running mode but never clears one, so the group's
    ''' marks must be reset with ClearMenuSelection first. A value that matches no case leaves
    ''' nothing checked.
    ''' </summary>
    Private Sub UpdateSysTrayMenu(ByVal index As Integer)
        Try
            If index = SUBMENU_SKIN Then
                Debug.Print(myRENSAZO.Software.SelectedSkin)
                Select Case myRENSAZO.Software.SelectedSkin
                    Case SKIN_NIGHT
                        itemNight.Checked = True
                    Case SKIN_OCEAN
                        itemOcean.Checked = True
                End Select
            ElseIf index = SUBMENU_MODE Then
                Select Case myRENSAZO.Software.RunningMode
                    Case MODE_PERFORMANCE
                        itemPerformance.Checked = True
                    Case MODE_SILENT
                        itemSilent.Checked = True
                    Case MODE_USER
                        itemUser.Checked = True
                End Select
                ' Mode changes also refresh the knob, keeping the on-form control in step with the
                ' tray selection.
                UpdateKnob()
            End If
        Catch ex As Exception
            NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " & ex.Message, My.Resources.iconError)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Queries WMI for Win32_BIOS and lists each BIOS object's properties in InfoBoxmain as "Name:
    ''' value" lines.
    ''' </summary>
    Private Sub GetSystemInfo_BIOS()
        Try
            Dim searcher As New System.Management.ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_BIOS")
            ' The list is cleared once before the loop, so each object returned by the query adds
            ' its own block below the previous one.
            InfoBoxmain.Items.Clear()
            For Each m As System.Management.ManagementObject In searcher.Get()
                InfoBoxmain.Items.Add("")
                InfoBoxmain.Items.Add(" Win32 BIOS Information... ")
                InfoBoxmain.Items.Add("")
                InfoBoxmain.Items.Add("")
                ' BIOSVersion is an array property: a missing value prints the label with an empty
                ' value, and otherwise one line is added for each array element.
                If m("BIOSVersion") Is Nothing Then
                    InfoBoxmain.Items.Add("BIOSVersion: " & m("BIOSVersion"))
                Else
                    Dim arrBIOSVersion() As String = m("BIOSVersion")
                    For Each arrValue As String In arrBIOSVersion
                        InfoBoxmain.Items.Add("BIOSVersion: " & arrValue)
                    Next
                End If
                InfoBoxmain.Items.Add("BuildNumber: " & m("BuildNumber"))
                InfoBoxmain.Items.Add("CurrentLanguage: " & m("CurrentLanguage"))
                InfoBoxmain.Items.Add("Description: " & m("Description"))
                ' InstallableLanguages is concatenated directly, unlike the array-valued
                ' properties, which are expanded.
                InfoBoxmain.Items.Add("InstallableLanguages: " & m("InstallableLanguages"))
                If m("ListOfLanguages") Is Nothing Then
                    InfoBoxmain.Items.Add("ListOfLanguages: " & m("ListOfLanguages"))
                Else
                    Dim arrListOflanguages() As String = m("ListOfLanguages")
                    For Each arrValue As String In arrListOflanguages
                        InfoBoxmain.Items.Add("ListOfLanguages: " & arrValue)
                    Next
                End If
                InfoBoxmain.Items.Add("Manufacturer: " & m("Manufacturer"))
                InfoBoxmain.Items.Add("Name: " & m("Name"))
                InfoBoxmain.Items.Add("OtherTargetOS: " & m("OtherTargetOS"))
                InfoBoxmain.Items.Add("PrimaryBIOS: " & m("PrimaryBIOS"))
                InfoBoxmain.Items.Add("ReleaseDate: " & m("ReleaseDate"))
                InfoBoxmain.Items.Add("SerialNumber: " & m("SerialNumber"))
                InfoBoxmain.Items.Add("SMBIOSBIOSVersion: " & m("SMBIOSBIOSVersion"))
                InfoBoxmain.Items.Add("SMBIOSMajorVersion: " & m("SMBIOSMajorVersion"))
                InfoBoxmain.Items.Add("SMBIOSMinorVersion: " & m("SMBIOSMinorVersion"))
                InfoBoxmain.Items.Add("SMBIOSPresent: " & m("SMBIOSPresent"))
                InfoBoxmain.Items.Add("SoftwareElementID: " & m("SoftwareElementID"))
                InfoBoxmain.Items.Add("SoftwareElementState: " & m("SoftwareElementState"))
                InfoBoxmain.Items.Add("Status: " & m("Status"))
                InfoBoxmain.Items.Add("TargetOperatingSystem: " & m("TargetOperatingSystem"))
                InfoBoxmain.Items.Add("Version: " & m("Version"))
            Next m
        Catch err As System.Management.ManagementException
            ' Only ManagementException is caught and reported; any other exception from the query
            ' or the list box leaves this method.
            NotifyMsg("An error occurred while querying for WMI data in " & System.Reflection.MethodBase.GetCurrentMethod().Name & vbCrLf & "Error message: " & err.Message, My.Resources.iconError)
        End Try

    End Sub

End Class
