''' <summary>
''' Holds the codes, captions and limits the rest of the program shares: integer codes for log
''' entries, LED states, flash patterns, skins, modes, submenus and defaults, the menu text, and
''' Single thresholds for temperature, noise and fan speed. The codes and text are Const, while the
''' device name, debug flag and every threshold are Public fields that any code can reassign at run
''' time.
''' </summary>
Module define

    ' The below section defines the global constants for the RENSAZO_Function functions

    Public Const DEGREE As String = ChrW(&HB0)

    Public Const LOG_HEADER As Integer = 0
    Public Const LOG_ENTRY As Integer = 1
    Public Const LOG_ERROR As Integer = 2


    Public Const VALUESOURCE_FAHRENHEIT As String = "Fahrenheit"
    Public Const VALUESOURCE_CELSIUS As String = "Celsius"

    'DO NOT CHANGE ORDER
    Public Const LED_ERROR As Integer = 1
    ''' <summary>
    ''' The four values run 1 through 4 with no gaps, and none of them is 0.
    ''' </summary>
    Public Const LED_WARNING As Integer = 2
    Public Const LED_NOTIFICATION As Integer = 3
    Public Const LED_NORMAL As Integer = 4
    'DO NOT CHANGE ORDER

    Public Const LEDFLASH_NONE As Integer = 0					' Light is constant on
    Public Const LEDFLASH_SERIAL As Integer = 1					' Flashing the LED in error 1-by-1
    Public Const LEDFLASH_PARALLEL As Integer = 2				' Flashing all LEDs in the same time
    Public Const LEDFLASH_CONSTANT As Integer = 3				' The Light is constantly blinking


    ''' <summary>
    ''' Only Night and Ocean have menu text below. Earth and Winter have codes but no caption.
    ''' </summary>
    Public Const SKIN_NIGHT As Integer = 1
    Public Const SKIN_OCEAN As Integer = 2
    Public Const SKIN_EARTH As Integer = 3
    Public Const SKIN_WINTER As Integer = 4

    ''' <summary>
    ''' Mode codes start at 0 and skin codes start at 1, so the groups share numbers. An Integer
    ''' alone does not show which group it belongs to.
    ''' </summary>
    Public Const MODE_USER As Integer = 0
    Public Const MODE_SILENT As Integer = 1
    Public Const MODE_PERFORMANCE As Integer = 2

    Public Const SUBMENU_MODE As Integer = 0
    Public Const SUBMENU_SKIN As Integer = 1

    Public Const DEFAULT_FAN As Integer = 0
    Public Const DEFAULT_TEMPERATURE As Integer = 1


    Public Const myMODE As String = "Mode selection..."

    Public Const myPERFORMANCE As String = "Extreme"
    Public Const mySILENT As String = "Silent"
    Public Const myUSER As String = "Custom"

    Public Const mySKIN As String = "Skin selection..."

    Public Const myNIGHT As String = "Night"
    Public Const myOCEAN As String = "Ocean"

    Public Const mySYSINFO As String = "System Info..."
    Public Const myABOUT As String = "About..."
    Public Const myHELP As String = "Help..."

    Public Const myOPEN As String = "Open Control Panel"
    Public Const myRESTORE As String = "Restore factory default"
    Public Const myUPDATE As String = "Updates SW/FW..."
    Public Const myEXIT As String = "Exit"

    Public myDeviceNameStr As String = "ccv_1.0"
    Public myDebugBool As Boolean = False


    'Alarm parameters
    Public TEMP_ALARM_ON_HIGH As Single = 70.0
    ''' <summary>
    ''' Each ON limit equals its OFF limit, 70 and 20, so as set there is no gap between the on and
    ''' off points.
    ''' </summary>
    Public TEMP_ALARM_ON_LOW As Single = 20.0
    Public TEMP_ALARM_OFF_HIGH As Single = 70.0
    Public TEMP_ALARM_OFF_LOW As Single = 20.0

    Public TEMP_SETPOINT_HIGH As Single = 60.0
    Public TEMP_SETPOINT_LOW As Single = 20.0
    Public TEMP_SENSORINPUT_HIGH As Single = 25.0
    Public TEMP_SENSORINPUT_LOW As Single = 5.0

    ''' <summary>
    ''' The HUD bands rise 20, 42, 59, 70, and the top band matches the 70 alarm limit.
    ''' </summary>
    Public TEMP_HUD_LOW As Single = 20.0
    Public TEMP_HUD_CAUTION As Single = 42.0
    Public TEMP_HUD_WARNING As Single = 59.0
    Public TEMP_HUD_HIGH As Single = 70.0

    'HUD noise settings
    Public NOISE_HUD_LOW As Single = 22.0
    ''' <summary>
    ''' The noise bands also rise, 22, 35.5, 46.5, 53.
    ''' </summary>
    Public NOISE_HUD_CAUTION As Single = 35.5
    Public NOISE_HUD_WARNING As Single = 46.5
    Public NOISE_HUD_HIGH As Single = 53.0

    'Fan alarm parameters
    Public FAN_ALARM_ON_HIGH As Single = 6000.0
    Public FAN_ALARM_ON_LOW As Single = 0.0
    Public FAN_ALARM_OFF_HIGH As Single = 6000.0
    Public FAN_ALARM_OFF_LOW As Single = 0.0

End Module
