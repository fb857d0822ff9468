' Builds fixed-layout command datagrams for the attached device, sends them through USB.SI_Write,
' and handles clicks, mouse-leave and mouse-up events for the form's menu, info and mode controls.
' Both datagram functions work the same way: they call Datagram_FLUSH on the caller's shared
' buffer, put a command identifier in byte 0 and payload in the following bytes, then write from
' data(0). On a short write or a nonzero status they stop Timer1 and report through NotifyMsg. The
' click handler shows a panel and records its number in MenuButtonIndex. The mouse-leave handler
' reads that number back to keep the selected menu button drawn with its Click image. WndProc
' wraps the base message handling so that exceptions are reported instead of propagating.
Imports System.ComponentModel
Imports System.Threading
Imports System.IO.Ports
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Windows
Imports System.Windows.Forms
Imports System.Reflection
Imports System.Text


Imports Microsoft.Win32
Imports System.Management
Imports System.Security.Cryptography

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


#Region "Application Log"
    'ChillControl V Version 1.0
#End Region

#Region "Notes"
    '1. Remember to add Application.DoEvents only in looping procedures to CheckForIllegalCrossThreadCalls

#End Region

#Region "Variable Declaration"

#End Region

    '--------------------------------|------------------|--------------------------------
    '--------------------------------| DataGram Handler |--------------------------------
    '--------------------------------|------------------|--------------------------------

#Region "Datagram Scripting"

    '---------------------------------------------------------------------------------
    Private Function Datagram_pc2scp_displine(ByRef handle As UInteger, ByRef data() As Byte, _
                                              ByRef BytesWriteRequest As Integer, ByRef BytesSucceed As Integer, _
                                              ByVal lineno As Byte, ByVal text As String) As Integer

        '~Display character string on specified display line

        'lineno: SCP Display lines 

        Datagram_pc2scp_displine = Nothing
        ' Loop counter for the 20 text positions. Position n is stored at data(n + 1), so the text
        ' fills bytes 2 through 21 and the buffer must hold at least 22 bytes.
        Dim inc As Byte


        ' Any exception, such as a buffer that is too short or a character code that does not fit
        ' in a Byte, is reported by the Catch. The function then returns whatever it was last
        ' assigned, which is 0 if the failure came before the write.
        Try

            ' The buffer is reset before any byte is set, so the fills below must come after this
            ' call.
            Datagram_FLUSH(data)

            'BYTE[0]	command identifier - 0x11
            '------------------------------
            data(0) = 17


            'BYTE [1] desired display line
            data(1) = lineno


            'BYTE[2...21]	Ascii characters of display line
            '-------------------------------

            'Make sure our string is 20 chars in length
            If text.Length < 20 Then
                ' Short text is padded with spaces, e.g. "CPU 45C" (7 chars) gets 13 spaces to
                ' reach 20. Longer text is not cut here, but the loop below reads only the first
                ' 20 characters, so the rest is never sent.
                text = text & (StrDup(20 - text.Length, " "))
            End If


            For inc = 1 To 20

                ' Mid is 1-based, so character 1 lands in data(2) and character 20 in data(21).
                ' Asc gives the character's code in the current code page; a code outside 0 to 255
                ' overflows the Byte and is caught below.
                data(inc + 1) = Asc(Mid(text, inc, 1))

            Next inc


            ' data(0) is passed by reference so the write starts at the first byte of the buffer.
            ' The byte count comes from the caller's BytesWriteRequest, and BytesSucceed is the
            ' count actually written. The returned status is kept as this function's result, with
            ' 0 taken as success by the check below.
            Datagram_pc2scp_displine = USB.SI_Write(handle, data(0), BytesWriteRequest, BytesSucceed, 0)

            ' Or evaluates both sides, so either a partial write or a nonzero status takes this
            ' path. No exception is raised, so the caller learns of the failure only from the
            ' return value and the message.
            If ((BytesSucceed <> BytesWriteRequest) Or (Datagram_pc2scp_displine <> 0)) Then
                Me.Timer1.Stop()
                ' Str puts a leading space before non-negative numbers, which gives the spacing in
                ' "Wrote 5 of 22".
                Me.NotifyMsg("Error writing display characters to device. Wrote " & Str(BytesSucceed) & " of " & _
                       Str(BytesWriteRequest) & " bytes. Application is aborting. " & _
                                    "Reset hardware and try again. testnote in *Datagram_pc2scp_displine", My.Resources.iconError)
            End If


        Catch ex As Exception
            ' Reached only for exceptions; write failures are handled by the status check above.
            Me.NotifyMsg("Error in Datagram_pc2scp_displine, " + ex.Message & " testnote in end of *Datagram_pc2scp_displine", My.Resources.iconError)
        End Try

    End Function
    '---------------------------------------------------------------------------------

    '---------------------------------------------------------------------------------
    Private Function Datagram_pc2scp_userprofile(ByRef handle As UInteger, ByRef data() As Byte, _
                                                 ByRef BytesWriteRequest As Integer, ByRef BytesSucceed As Integer) As Integer

        '~ 4x20 character LCD profile screen update

        'fan[i]: Refers to our SCP Fan data structure

        Datagram_pc2scp_userprofile = Nothing ' ErNone


        Try

            ' As in the display-line datagram, the buffer is reset before bytes 0 to 9 are filled.
            Datagram_FLUSH(data)

            'BYTE[0]	command identifier - 0x12
            '------------------------------
            data(0) = 18

            'BYTE [1] fan chan 1 Setpoint
            '-------------- Unit: Degrees Celsius or Fahrenheit ------------------------
            data(1) = IIf(myRENSAZO.Software.ConvertToFahrenheit, ((myRENSAZO.Fan(1).Regulation.Setpoint - 32) / 1.8), myRENSAZO.Fan(1).Regulation.Setpoint)

            'byte [2..4] not used
            '-------------------------------
            data(2) = 45
            ' Bytes 2 to 4 and 7 to 9 are marked unused but are still given fixed values (45, and
            ' 2, 3, 4), so the device always gets the same bytes in those places.
            data(3) = 45
            data(4) = 45

            ' Byte 5 carries the running mode: performance 0, silent 1, user 2. If RunningMode
            ' matches none of the three, byte 5 keeps whatever Datagram_FLUSH left there.
            Select Case myRENSAZO.Software.RunningMode
                Case MODE_PERFORMANCE
                    data(5) = 0 '0x00 0000 0000 - Using bit field(range 0x00 to 0x03)
                Case MODE_SILENT
                    data(5) = 1 '0x00 0000 0001 - Using bit field
                Case MODE_USER
                    ' When the OEM entry in the ini file reads nonzero, user mode is sent as 1,
                    ' the same code as silent mode.
                    If objIniFile.GetInteger("OEM", "OEM", 0) = 0 Then
                        data(5) = 2 '0x00 0000 0010 - Using bit field
                    Else
                        data(5) = 1 '0x00 0000 0001 - Using bit field
                    End If
            End Select


            'byte [6] desired difference between
            '         actual and desired temp (0x00-ff))
            'Unit: Celsius or Fahrenheit
            'Note: Client will send the value as negative
            '      no sign information
            '------------------------------------------
            If myRENSAZO.Fan(1).Regulation.SensorInput <= myRENSAZO.Fan(1).Regulation.Setpoint Then
                ' Send true temp difference as one degree greater than setpoint unless 
                '  current temp is less, i.e. before first reading or in mode with fans off.
                data(6) = 1
            Else
                ' Each temperature is divided by 1.8 without subtracting 32, because the offset
                ' cancels in a difference, e.g. sensor 113 F and setpoint 104 F give 62.78 - 57.78
                ' = 5. Storing the Double in a Byte rounds half to even (4.5 becomes 4). A
                ' difference under 0.5 becomes 0 even though the sensor is above the setpoint, and
                ' more than 255 overflows into the Catch.
                data(6) = IIf(myRENSAZO.Software.ConvertToFahrenheit, ((myRENSAZO.Fan(1).Regulation.SensorInput / 1.8) - (myRENSAZO.Fan(1).Regulation.Setpoint / 1.8)), (myRENSAZO.Fan(1).Regulation.SensorInput - myRENSAZO.Fan(1).Regulation.Setpoint))
            End If


            'byte [7-9] not used
            '-------------------------------
            data(7) = 2
            data(8) = 3
            data(9) = 4


            ' Same write and status handling as the display-line datagram, with the count again
            ' supplied by the caller.
            Datagram_pc2scp_userprofile = USB.SI_Write(handle, data(0), BytesWriteRequest, BytesSucceed, 0)

            ' Either a partial write or a nonzero status stops Timer1 and reports; the status is
            ' still returned to the caller.
            If ((BytesSucceed <> BytesWriteRequest) Or (Datagram_pc2scp_userprofile <> 0)) Then
                Me.Timer1.Stop()
                Me.NotifyMsg("Error writing user profile to device. Wrote " & Str(BytesSucceed) & " of " & _
                        Str(BytesWriteRequest) & " bytes. Application is aborting. " & _
                                     "Reset hardware and try again. testnote in*Datagram_pc2scp_userprofile", My.Resources.iconError)
            End If


        Catch ex As Exception
            ' GetCurrentMethod supplies this function's name for the message.
            Me.NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " + ex.Message & " testnote in end of *Datagram_pc2scp_userprofile", My.Resources.iconError)
        End Try

    End Function
    '---------------------------------------------------------------------------------

#End Region

    '--------------------------------------------------------------------------------- 
    'WndProc Errors...
    '---------------------------------------------------------------------------------
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        ' Any exception thrown while the base class processes the message, including from event
        ' handlers it raises for this form, is caught and reported here, and the message is
        ' treated as handled.
        Try
            MyBase.WndProc(m)
        Catch ex As Exception
            Me.NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " + ex.Message, My.Resources.iconError)
        End Try

    End Sub
    '---------------------------------------------------------------------------------


    'Used to clear array(s) etc...
    '---------------------------------------------------------------------------------
    Public Sub MemSet(ByVal Buffer() As Byte, _
                      ByVal Value As Byte, _
                      ByVal Amount As Long)

        Dim I

        For I = 0 To Amount - 1
            Buffer(I) = Value
        Next I

    End Sub
    '---------------------------------------------------------------------------------


    '-----------------------------------------------------------------------
    'Button Events
    '-----------------------------------------------------------------------
    Private Sub MenuButtons_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_FW_SetMode.Click, SysInfoButton_VGA.MouseClick, SysInfoButton_SC.MouseClick, SysInfoButton_OS.MouseClick, SysInfoButton_MB.MouseClick, SysInfoButton_BIOS.MouseClick, SysInfoButton_CPU.MouseClick, LabelExtreme.MouseClick, LabelSilent.MouseClick, LabelUser.MouseClick, helpButton.MouseClick, minimizeButton.MouseClick, closeButton.MouseClick, menuButton_temperature.MouseClick, menuButton_fanrpm.MouseClick, menuButton_graphs.MouseClick, menuButton_fansettings.MouseClick, menuButton_settings.MouseClick, menuButton_systeminfo.MouseClick
        Try

            'reset all sub menus invisible
            If sender.name <> minimizeButton.Name And sender.name <> helpButton.Name And sender.name <> LabelExtreme.Name And sender.name <> LabelSilent.Name And sender.name <> LabelUser.Name Then
                ' The help and minimize buttons and the three mode labels skip this step, so the
                ' current panel stays visible. Every other control, including the firmware button,
                ' hides these six panels first.
                PanelTemperature.Visible = False
                PanelFanRPM.Visible = False
                PanelGraphs.Visible = False
                PanelFanSettings.Visible = False
                PanelSettings.Visible = False
                PanelFWUpdate.Visible = False
            End If


            ' sender is an Object, so Name is read late-bound and matched against each control's
            ' Name string.
            Select Case sender.name
                Case helpButton.Name
                    OpenHelp()

                Case minimizeButton.Name
                    Me.Hide()

                ' SendReceive(False) runs before Close, so the device traffic is stopped while the
                ' form still exists.
                Case closeButton.Name
                    'Stop timer and close request
                    Me.SendReceive(False) 'Disable owned uSB component 


                    'Yes, this should take care of everything. .
                    Me.Close()

                ' The firmware button passed the hide step above, so all six panels are hidden
                ' when SendReceive(True) runs.
                Case Button_FW_SetMode.Name
                    SendReceive(True)

                ' MenuButtonIndex (1 to 6) is read by Buttons_MouseLeave to redraw the selected
                ' menu button with its Click image.
                Case menuButton_temperature.Name
                    PanelTemperature.Visible = True
                    myRENSAZO.Software.MenuButtonIndex = 1

                Case menuButton_fanrpm.Name
                    PanelFanRPM.Visible = True
                    myRENSAZO.Software.MenuButtonIndex = 2

                Case menuButton_graphs.Name
                    PanelGraphs.Visible = True
                    myRENSAZO.Software.MenuButtonIndex = 3

                Case menuButton_fansettings.Name
                    PanelFanSettings.Visible = True
                    myRENSAZO.Software.MenuButtonIndex = 4

                Case menuButton_settings.Name
                    PanelSettings.Visible = True
                    myRENSAZO.Software.MenuButtonIndex = 5


                Case menuButton_systeminfo.Name
                    PanelSystemInfo.Visible = True
                    myRENSAZO.Software.MenuButtonIndex = 6

                    'clear infobox or setup default screen
                    Me.InfoBoxmain.Items.Clear()
                    Me.InfoBoxmain.Items.Add("")
                    Me.InfoBoxmain.Items.Add("Access system data via buttons on the left...")

                ' Each info button disables Timer1, shows a placeholder and calls Update, which
                ' repaints the list at once so "Please wait..." is visible while the query runs on
                ' this thread. Timer1 is re-enabled only if the query returns normally.
                Case SysInfoButton_BIOS.Name
                    Me.Timer1.Enabled = False
                    PanelSystemInfo.Visible = True
                    'clear infobox or setup default screen
                    Me.InfoBoxmain.Items.Clear()
                    Me.InfoBoxmain.Items.Add("Please wait...")
                    Me.InfoBoxmain.Update()
                    'call sub to get bios data
                    GetSystemInfo_BIOS()
                    Me.Timer1.Enabled = True

                Case SysInfoButton_CPU.Name
                    Me.Timer1.Enabled = False
                    PanelSystemInfo.Visible = True
                    'clear infobox or setup default screen
                    Me.InfoBoxmain.Items.Clear()
                    Me.InfoBoxmain.Items.Add("Please wait...")
                    Me.InfoBoxmain.Update()
                    'call sub to get cpu data
                    GetSystemInfo_CPU()
                    Me.Timer1.Enabled = True

                Case SysInfoButton_MB.Name
                    Me.Timer1.Enabled = False
                    PanelSystemInfo.Visible = True
                    'clear infobox or setup default screen
                    Me.InfoBoxmain.Items.Clear()
                    Me.InfoBoxmain.Items.Add("Please wait...")
                    Me.InfoBoxmain.Update()
                    'call sub to get motherboard data
                    GetSystemInfo_MB()
                    Me.Timer1.Enabled = True

                Case SysInfoButton_OS.Name
                    Me.Timer1.Enabled = False
                    PanelSystemInfo.Visible = True
                    'clear infobox or setup default screen
                    Me.InfoBoxmain.Items.Clear()
                    Me.InfoBoxmain.Items.Add("Please wait...")
                    Me.InfoBoxmain.Update()
                    'call sub to get OS data
                    GetSystemInfo_OS()
                    Me.Timer1.Enabled = True

                Case SysInfoButton_SC.Name
                    Me.Timer1.Enabled = False
                    PanelSystemInfo.Visible = True
                    'clear infobox or setup default screen
                    Me.InfoBoxmain.Items.Clear()
                    Me.InfoBoxmain.Items.Add("Please wait...")
                    Me.InfoBoxmain.Update()
                    'call sub to get sound data
                    GetSystemInfo_SOUND()
                    Me.Timer1.Enabled = True

                Case SysInfoButton_VGA.Name
                    Me.Timer1.Enabled = False
                    PanelSystemInfo.Visible = True
                    'clear infobox or setup default screen
                    Me.InfoBoxmain.Items.Clear()
                    Me.InfoBoxmain.Items.Add("Please wait...")
                    Me.InfoBoxmain.Update()
                    'call sub to get graphics data
                    GetSystemInfo_VGA()
                    Me.Timer1.Enabled = True



                ' The new mode is also sent to the device, as byte 5, the next time
                ' Datagram_pc2scp_userprofile runs.
                Case LabelExtreme.Name
                    myRENSAZO.Software.RunningMode = MODE_PERFORMANCE
                    ClearMenuSelection(SUBMENU_MODE)
                    UpdateSysTrayMenu(SUBMENU_MODE)

                Case LabelSilent.Name
                    myRENSAZO.Software.RunningMode = MODE_SILENT
                    ClearMenuSelection(SUBMENU_MODE)
                    UpdateSysTrayMenu(SUBMENU_MODE)

                Case LabelUser.Name
                    myRENSAZO.Software.RunningMode = MODE_USER
                    ClearMenuSelection(SUBMENU_MODE)
                    UpdateSysTrayMenu(SUBMENU_MODE)

            End Select

            ' Clears the images of menu buttons 1 to 5 after every handled click. Button 6 is not
            ' cleared here; the mouse-up and mouse-leave handlers redraw the buttons afterwards.
            For i = 1 To 5
                MenuButtonCollection(i).image = Nothing
            Next i

        Catch ex As Exception
            Me.NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " + ex.Message, My.Resources.iconError)
        End Try

    End Sub

    Private Sub Buttons_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_FW_SetMode.MouseLeave, SysInfoButton_VGA.MouseLeave, SysInfoButton_SC.MouseLeave, SysInfoButton_OS.MouseLeave, SysInfoButton_MB.MouseLeave, SysInfoButton_BIOS.MouseLeave, SysInfoButton_CPU.MouseLeave, helpButton.MouseLeave, closeButton.MouseLeave, minimizeButton.MouseLeave, subMenuButton_F1.MouseLeave, subMenuButton_F2.MouseLeave, subMenuButton_T1.MouseLeave, subMenuButton_T2.MouseLeave, subMenuButton_Reset.MouseLeave, menuButton_temperature.MouseLeave, menuButton_fanrpm.MouseLeave, menuButton_graphs.MouseLeave, menuButton_fansettings.MouseLeave, menuButton_settings.MouseLeave, menuButton_systeminfo.MouseLeave
        Try
            Select Case sender.name

                ' Clears both fan buttons, then marks the one at FanIndex, so the selected fan
                ' stays highlighted after the pointer leaves.
                Case subMenuButton_F1.Name, subMenuButton_F2.Name
                    For i = 1 To 2
                        FanButtonCollection(i).image = Nothing
                    Next i
                    FanButtonCollection(myRENSAZO.Software.FanIndex).image = myGraphics.Buttons.Click

                ' Same pattern for the temperature buttons, using TemperatureIndex.
                Case subMenuButton_T1.Name, subMenuButton_T2.Name
                    For i = 1 To 2
                        TempButtonCollection(i).image = Nothing
                    Next i
                    TempButtonCollection(myRENSAZO.Software.TemperatureIndex).image = myGraphics.Buttons.Click

                ' Clears all six menu buttons and then redraws the one recorded by the click
                ' handler in MenuButtonIndex.
                Case menuButton_temperature.Name, menuButton_fanrpm.Name, menuButton_graphs.Name, menuButton_fansettings.Name, menuButton_settings.Name, menuButton_systeminfo.Name
                    For i = 1 To 6
                        MenuButtonCollection(i).image = Nothing
                    Next i
                    MenuButtonCollection(myRENSAZO.Software.MenuButtonIndex).image = myGraphics.MenuButtons.Click

                ' Any button not kept as a selection simply loses its hover image.
                Case subMenuButton_Reset.Name

                    sender.image = Nothing

                Case SysInfoButton_BIOS.Name, SysInfoButton_CPU.Name, SysInfoButton_MB.Name, SysInfoButton_OS.Name, SysInfoButton_SC.Name, SysInfoButton_VGA.Name

                    sender.image = Nothing

                Case Else
                    sender.image = Nothing
            End Select

        Catch ex As Exception
            Me.NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " + ex.Message, My.Resources.iconError)
        End Try
    End Sub


    ''' <summary>
    ''' MouseUp fires after Click and MouseClick, so the hover image set here is drawn after the
    ''' click handler has cleared the menu images. It lasts until the next MouseLeave.
    ''' </summary>
    Private Sub Buttons_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_FW_SetMode.MouseUp, SysInfoButton_VGA.MouseUp, SysInfoButton_SC.MouseUp, SysInfoButton_OS.MouseUp, SysInfoButton_MB.MouseUp, SysInfoButton_BIOS.MouseUp, SysInfoButton_CPU.MouseUp, helpButton.MouseUp, closeButton.MouseUp, minimizeButton.MouseUp, subMenuButton_F1.MouseUp, subMenuButton_F2.MouseUp, subMenuButton_T1.MouseUp, subMenuButton_T2.MouseUp, subMenuButton_Reset.MouseUp, menuButton_temperature.MouseUp, menuButton_fanrpm.MouseUp, menuButton_graphs.MouseUp, menuButton_fansettings.MouseUp, menuButton_settings.MouseUp, menuButton_systeminfo.MouseUp
        Try
            Select Case sender.name

                Case helpButton.Name, closeButton.Name, minimizeButton.Name, subMenuButton_F1.Name, subMenuButton_F2.Name, subMenuButton_T1.Name, subMenuButton_T2.Name
                    sender.image = myGraphics.Buttons.Hover

                Case subMenuButton_Reset.Name

                    sender.image = myGraphics.Buttons.HoverReset

                    'fw tab screen
                Case Button_FW_SetMode.Name

                    sender.image = myGraphics.Buttons.HoverFW


                ' The six system-info buttons use a resource image directly rather than one from
                ' myGraphics.
                Case SysInfoButton_BIOS.Name, SysInfoButton_CPU.Name, SysInfoButton_MB.Name, SysInfoButton_OS.Name, SysInfoButton_SC.Name, SysInfoButton_VGA.Name

                    'info tab different
                    sender.image = My.Resources.Night_MenuButton_Hover


                ' Reached by the six main menu buttons, which use the menu-button hover image.
                Case Else
                    sender.image = myGraphics.MenuButtons.Hover
            End Select

        Catch ex As Exception
            Me.NotifyMsg("Error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", " + ex.Message, My.Resources.iconError)
        End Try
    End Sub


End Class
'----------------------------------------------------------------------------------
