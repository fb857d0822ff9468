' Declares the main window's controls and its shared class-level state. The controls are WinForms
' panels for the fan, temperature, graph, settings and system-information views, Dundas gauge and
' chart containers for readings, and PictureBox images used as menu buttons, check boxes and
' numeric spinners. Each check box is paired with a Label and each spinner with a TextBox. Every
' control is a Friend WithEvents field, so handlers can bind to its events with Handles clauses.
' The fields after the controls hold hardware info strings, settings, skin graphics, log file
' names, button state, temperature conversion and a mouse offset, and a user32 import releases
' native icon handles.
#Region "Imports"
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports Dundas.Charting.WinControl
Imports System.Management
Imports System.IO
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler can update gauges and
    ''' panels directly without Invoke; it fires only while Enabled is True.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PanelFanRPM As System.Windows.Forms.Panel
    ''' <summary>
    ''' A GaugeContainer is a Dundas host control; the dial faces and pointers live in its own gauge
    ''' collections, not as separate fields here.
    ''' </summary>
    Friend WithEvents FanGauge2 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents FanGauge1 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents PanelTemperature As System.Windows.Forms.Panel
    Friend WithEvents PanelGraphs As System.Windows.Forms.Panel
    Friend WithEvents TempGauge2 As Dundas.Gauges.WinControl.GaugeContainer
    ''' <summary>
    ''' The Dundas chart keeps its series and chart areas in its own collections, so this one field
    ''' covers everything plotted on it.
    ''' </summary>
    Friend WithEvents FanChart As Dundas.Charting.WinControl.Chart
    Friend WithEvents PanelSettings As System.Windows.Forms.Panel
    ''' <summary>
    ''' The menu is built from PictureBox images rather than Button controls, so any pressed or
    ''' hover look depends on swapping images, not on built-in button states.
    ''' </summary>
    Friend WithEvents menuButton_capL As System.Windows.Forms.PictureBox
    Friend WithEvents menuButton_temperature As System.Windows.Forms.PictureBox
    Friend WithEvents menuButton_fanrpm As System.Windows.Forms.PictureBox
    Friend WithEvents menuButton_graphs As System.Windows.Forms.PictureBox
    Friend WithEvents menuButton_settings As System.Windows.Forms.PictureBox
    Friend WithEvents menuButton_capR As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The minimize and close controls are also PictureBox images, each with its own cap image
    ''' field on the outer side.
    ''' </summary>
    Friend WithEvents minimizeButton As System.Windows.Forms.PictureBox
    Friend WithEvents closeButton As System.Windows.Forms.PictureBox
    Friend WithEvents minimizeButton_capL As System.Windows.Forms.PictureBox
    Friend WithEvents closeButton_capR As System.Windows.Forms.PictureBox
    Friend WithEvents menuButton_systeminfo As System.Windows.Forms.PictureBox
    Friend WithEvents menuButton_fansettings As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A PictureBox keeps no checked state of its own, so the on or off value of each of these
    ''' check boxes has to be stored and redrawn by the form's code.
    ''' </summary>
    Friend WithEvents myCheckBox_Fahrenheit As System.Windows.Forms.PictureBox
    Friend WithEvents myCheckBoxLabel_Fahrenheit As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents myCheckBoxLabel_Minimized As System.Windows.Forms.Label
    Friend WithEvents myCheckBox_Minimized As System.Windows.Forms.PictureBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents myCheckBoxLabel_EnableLED As System.Windows.Forms.Label
    Friend WithEvents myCheckBox_EnableLED As System.Windows.Forms.PictureBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents myCheckBoxLabel_EnableLog As System.Windows.Forms.Label
    Friend WithEvents myCheckBox_EnableLog As System.Windows.Forms.PictureBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents myCheckBoxLabel_Startup As System.Windows.Forms.Label
    Friend WithEvents myCheckBox_Startup As System.Windows.Forms.PictureBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents myCheckBoxLabel_EnableLCD As System.Windows.Forms.Label
    Friend WithEvents myCheckBox_EnableLCD As System.Windows.Forms.PictureBox
    Friend WithEvents myCheckBoxLabel_LCDT1 As System.Windows.Forms.Label
    Friend WithEvents myCheckBox_LCDT1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents myCheckBoxLabel_LCDT2 As System.Windows.Forms.Label
    Friend WithEvents myCheckBox_LCDT2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents myCheckBoxLabel_LCDT4 As System.Windows.Forms.Label
    Friend WithEvents myCheckBox_LCDT4 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents myCheckBoxLabel_LCDT3 As System.Windows.Forms.Label
    Friend WithEvents myCheckBox_LCDT3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents myCheckBoxLabel_LCDF2 As System.Windows.Forms.Label
    Friend WithEvents myCheckBox_LCDF2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents myCheckBoxLabel_LCDF4 As System.Windows.Forms.Label
    Friend WithEvents myCheckBox_LCDF4 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents myCheckBoxLabel_LCDF3 As System.Windows.Forms.Label
    Friend WithEvents myCheckBox_LCDF3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents myCheckBoxLabel_LCDF1 As System.Windows.Forms.Label
    Friend WithEvents myCheckBox_LCDF1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    ''' <summary>
    ''' This TextBox sits beside myCheckBox_LCDUser and gives that option a free-text value, where
    ''' the other LCD options have only a Label.
    ''' </summary>
    Friend WithEvents myTextBox_LCDUser As System.Windows.Forms.TextBox
    Friend WithEvents myCheckBox_LCDUser As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A TextBox holds strings and accepts any text typed into it, so a spinner value must be
    ''' parsed and range-checked before use.
    ''' </summary>
    Friend WithEvents myNumericUpDown_LogInterval As System.Windows.Forms.PictureBox
    Friend WithEvents myNumericUpDownTextBox_LogInterval As System.Windows.Forms.TextBox
    Friend WithEvents PanelSystemInfo As System.Windows.Forms.Panel
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents myNumericUpDown_Statistics As System.Windows.Forms.PictureBox
    Friend WithEvents myNumericUpDownTextBox_Statistics As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents myCheckBox_FanOFF As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox_FanName As System.Windows.Forms.TextBox
    Friend WithEvents subMenuButton_FCapL As System.Windows.Forms.PictureBox
    Friend WithEvents subMenuButton_FCapR As System.Windows.Forms.PictureBox
    Friend WithEvents subMenuButton_F1 As System.Windows.Forms.PictureBox
    Friend WithEvents subMenuButton_F2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The slider and the knob are GaugeContainer controls too, so their values come from gauge
    ''' pointers rather than from a Value property like a TrackBar's.
    ''' </summary>
    Friend WithEvents Slider_FanSpeed As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents ModeKnob As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents helpButton As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' This is a second UI-thread timer with its own Interval, so log entries and the work driven
    ''' by Timer1 need not run at the same rate.
    ''' </summary>
    Friend WithEvents Timer_LogEntry As System.Windows.Forms.Timer
    Friend WithEvents subMenuButton_T2 As System.Windows.Forms.PictureBox
    Friend WithEvents subMenuButton_T1 As System.Windows.Forms.PictureBox
    Friend WithEvents subMenuButton_TCapR As System.Windows.Forms.PictureBox
    Friend WithEvents subMenuButton_TCapL As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents myCheckBox_DisplayInTaskbar As System.Windows.Forms.PictureBox
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents myNumericUpDown_TempStatistics As System.Windows.Forms.PictureBox
    Friend WithEvents myNumericUpDownTextBox_TempStatistics As System.Windows.Forms.TextBox
    Friend WithEvents myNumericUpDown_TempAlarmThreshold As System.Windows.Forms.PictureBox
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents labelAlarmOFF As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents myNumericUpDownTextBox_TempDelay As System.Windows.Forms.TextBox
    Friend WithEvents myNumericUpDown_TempDelay As System.Windows.Forms.PictureBox
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents myNumericUpDownTextBox_FanAlarmThreshold As System.Windows.Forms.TextBox
    Friend WithEvents myNumericUpDown_FanAlarmThreshold As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxFan As System.Windows.Forms.GroupBox
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' PictureBox1 to PictureBox3 and TextBox1 to TextBox3 follow the same PictureBox and TextBox
    ''' spinner pairing as the named myNumericUpDown fields.
    ''' </summary>
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label_MinFanSpeed As System.Windows.Forms.Label
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelFanRampSpeed As System.Windows.Forms.Label
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents LabelMaxFanSpeed As System.Windows.Forms.Label
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents labelSetpoint As System.Windows.Forms.Label
    Friend WithEvents myNumericUpDown_Setpoint As System.Windows.Forms.PictureBox
    Friend WithEvents myNumericUpDownTextBox_Setpoint As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents myNumericUpDown_SensorInput As System.Windows.Forms.PictureBox
    Friend WithEvents myNumericUpDownTextBox_SensorInput As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents subMenuButton_Reset As System.Windows.Forms.PictureBox
    Friend WithEvents subMenuButton_TempReset_RightCap As System.Windows.Forms.PictureBox
    Friend WithEvents subMenuButton_TempReset_LeftCap As System.Windows.Forms.PictureBox

#Region "Variables"

    'ini-file manager


    Public Info_CPU As String()
    ''' <summary>
    ''' These public string arrays stay Nothing until assigned, so reading Length or an element
    ''' before they are filled throws NullReferenceException. Any code holding the form can replace
    ''' them.
    ''' </summary>
    Public Info_VGA As String()
    Public Info_OS As String()
    Public Info_BIOS As String()
    Public Info_MB As String()

    ''' <summary>
    ''' A Dim at class level is Private, so myRENSAZO is reachable only inside frmMain, while
    ''' myGraphics below is Friend and open to the whole assembly.
    ''' </summary>
    Dim myRENSAZO As myRENSAZOSettings
    Friend myGraphics As mySkinGraphics

    'notifyicons to simulate leds
    'PowerOn = 0
    'Mode LED = 1
    'FAN 1 = 2
    'FAN 2 = 3
    'Temp1 = 4
    'Temp2 = 5
    'Temp3 = 6
    'Temp4 = 7
    'Power LED = 8
    Dim myLogFile As String
    ''' <summary>
    ''' A bare file name resolves against the process's current directory when passed to System.IO
    ''' calls, and that directory can differ from the executable's folder. myLogFile above has no
    ''' initializer and stays Nothing until it is set.
    ''' </summary>
    Dim myErrorLogFile As String = "ErrorLog.log"

    'Shutdown variables

#End Region

#Region "Temporary Constructor Menu"
    ' make a temporary menu
#End Region

#Region "Variables: Delegates"
    ''' <summary>
    ''' This private field of type myButtonStatus is given no value here.
    ''' </summary>
    Dim ButtonPressed As myButtonStatus
#End Region

#Region "Variables: Temperture Conversion"
    'Declare instance of temperature converter
    Dim TemperatureConversion As myTemperatureConverter
#End Region

    ''' <summary>
    ''' Point is a structure, so mouseOffset starts at (0, 0) rather than Nothing, and reading it
    ''' before it is set yields that origin.
    ''' </summary>
    Private mouseOffset As Point

    ''' <summary>
    ''' DestroyIcon frees a native icon handle. An Icon built with Icon.FromHandle does not own its
    ''' handle, so a handle from a call such as Bitmap.GetHicon stays allocated until it is passed
    ''' here. Destroying a handle twice, or one still in use, is not valid. The call returns False
    ''' on failure.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="DestroyIcon")> _
    Private Shared Function DestroyIcon(ByVal handle As IntPtr) As Boolean
    End Function

End Class
