'-----------------------------------------------------------------------------------------------------------------
'   Setup Infos
'   Alarm, Regulation
'-----------------------------------------------------------------------------------------------------------------
'   Alarm settings
'-----------------------------------------------------------------------------------------------------------------
<Serializable()> Friend Structure myAlarmSettings
    ''' <summary>
    ''' Marked Serializable, so every structure that nests this one must be Serializable too. No
    ''' range is enforced here, and a Delay of 0 is just an Integer 0.
    ''' </summary>
    Public Delay As Integer         '[s]
    Public Threshold As Integer     '[rpm, %, no threshold alarm for temperature]
    Public Enabled As Boolean
End Structure

'-----------------------------------------------------------------------------------------------------------------
'   Fan Setting
'-----------------------------------------------------------------------------------------------------------------
<Serializable()> Friend Structure myFanSettings
    Public Name As String
    Public Alarm As myAlarmSettings
    ''' <summary>
    ''' Regulation holds an array. Assigning one myFanSettings to another copies the scalar
    ''' fields, but both then share the same ControlPoint array.
    ''' </summary>
    Public Regulation As myRegulationSettings
End Structure

'-----------------------------------------------------------------------------------------------------------------
'   Temperature Setting
'-----------------------------------------------------------------------------------------------------------------
<Serializable()> Friend Structure myTempSettings
    Public Name As String
    Public VisibleInSystemTray As Boolean
    Public Alarm As myAlarmSettings
End Structure

'-----------------------------------------------------------------------------------------------------------------
'Regulatiion settings - timer routine to verify if temperature overtakes
'-----------------------------------------------------------------------------------------------------------------
'   Step table
'-----------------------------------------------------------------------------------------------------------------
<Serializable()> Structure myRegulationStep
    ''' <summary>
    ''' One point of the regulation table. No range check is made here, so any Integer is
    ''' accepted for either field.
    ''' </summary>
    Public Temperature As Integer                    '[°C]
    Public FanSpeed As Integer                       '[%]
End Structure

'-----------------------------------------------------------------------------------------------------------------
'   Regulation settings
'-----------------------------------------------------------------------------------------------------------------
<Serializable()> Structure myRegulationSettings
    Public AutoControl As Boolean
    Public RegulationMethod As Integer                   'dependent on Control_Regulation
    Public SensorInput As Integer                        'OR Temperature
    Public ConstantValue As Integer                      'OR FanSpeed
    Public Setpoint As Single                            'OR mySteps
    Public P As Single                                   'OR mySteps
    Public I As Single
    Public D As Single
    ''' <summary>
    ''' Nothing until allocated. Arrays are references, so copies of this structure share the
    ''' same points unless the array is cloned.
    ''' </summary>
    Public ControlPoint() As myRegulationStep
End Structure

'-----------------------------------------------------------------------------------------------------------------
'Software and Display settings
'-----------------------------------------------------------------------------------------------------------------
'
'Leds display 12 LEDs:
'4 Temperature
'4 Fan
'1 LED for LCD Display backlight
'1 LED for Buzzer
'1 LED for System Status
'
'LCDs display 40 char (2lines):
'20 char Fan or Temperature
'20 char User Define

'-----------------------------------------------------------------------------------------------------------------
'   Display Settings
'-----------------------------------------------------------------------------------------------------------------
<Serializable()> Structure myDisplaySettings
    'LED
    Public LEDNotify As Boolean                     'Disable LED daterm flash if in startup delay
    Public LEDActive As Boolean                     'LED as Buzzer On
    ''' <summary>
    ''' Nothing until allocated. The type fixes no length, so index only within the array
    ''' actually created.
    ''' </summary>
    Public LEDShow() As Boolean                     'Leds Displayed
    Public LEDFlash As Integer                      'Flash
    ''' <summary>
    ''' Held as Integer, but the matching pc2scp LED intensity fields are Bytes, so only 0 to
    ''' 255 fits there. A larger value overflows a checked conversion such as CByte.
    ''' </summary>
    Public LED_ColorR As Integer
    Public LED_ColorG As Integer
    Public LED_ColorB As Integer

    'LCD
    Public LCDActive As Boolean
    ''' <summary>
    ''' Both arrays are Nothing in a default instance and must be sized before they are indexed.
    ''' </summary>
    Public LCDShow_Fan() As Boolean
    Public LCDShow_Temp() As Boolean
    Public LCDShow_User As Boolean
    ''' <summary>
    ''' Positions 0 to 19 give 20 characters, and the second field adds 20 more, 40 in all.
    ''' String itself sets no length limit.
    ''' </summary>
    Public LCDText0_19 As String                    'text line 0-19 (default "User Define 01 - 19")
    Public LCDText20_39 As String                   'text line 20-39 (default "User Define 20 - 39")
    ''' <summary>
    ''' Byte, so 0 to 255, the same range as pc2scp.backlightintensity. Copying across needs no
    ''' narrowing.
    ''' </summary>
    Public LCDBacklight As Byte                     'backlight LCD led intensity
    ''' <summary>
    ''' Same range as pc2scp.lcdcontrast, so it copies across directly.
    ''' </summary>
    Public LCDContrast As Byte
End Structure

'-----------------------------------------------------------------------------------------------------------------
'   Software information
'-----------------------------------------------------------------------------------------------------------------
<Serializable()> Friend Structure myProgramSettings
    Public RunningMode As Integer
    Public SelectedSkin As Integer
    Public ConvertToFahrenheit As Boolean
    Public RunOnStartup As Boolean
    Public RunMinimized As Boolean

    Public EnableLog As Boolean
    Public LogInterval As Integer

    Public Statistics As Integer
    Public FanIndex As Integer
    Public TemperatureIndex As Integer
    Public MenuButtonIndex As Integer

    ''' <summary>
    ''' These are Boolean here but Byte in pc2scp. VB's CByte(True) is 255, not 1, so convert
    ''' explicitly when filling the record.
    ''' </summary>
    Public BuzzerState As Boolean
    Public RelayState As Boolean
    Public StatusLEDState As Boolean

    ''' <summary>
    ''' Nested by value, but its arrays are still shared between copies of the program settings.
    ''' </summary>
    Public LCDLEDDisplays As myDisplaySettings
End Structure

'-----------------------------------------------------------------------------------------------------------------
'   Chiller settings
'-----------------------------------------------------------------------------------------------------------------
<Serializable()> Friend Structure myRENSAZOSettings
    ''' <summary>
    ''' Both arrays are Nothing in a default instance and must be sized before use.
    ''' </summary>
    Public Temperature() As myTempSettings
    Public Fan() As myFanSettings

    ''' <summary>
    ''' Templates. Copying one into Temperature() or Fan() copies the scalar fields but shares
    ''' any array it holds, such as Regulation.ControlPoint.
    ''' </summary>
    Public DefaultTemperatureSettings As myTempSettings
    Public DefaultFanSettings As myFanSettings

    ''' <summary>
    ''' Every nested type is Serializable, so the whole settings tree can be serialized as one
    ''' object. With runtime serialization, field names are part of the stored data, so a rename
    ''' stops older data matching that field.
    ''' </summary>
    Public Software As myProgramSettings
End Structure

'-----------------------------------------------------------------------------------------------------------------
'user information
'-----------------------------------------------------------------------------------------------------------------
'   Unit converter
'-----------------------------------------------------------------------------------------------------------------
Friend Structure myTemperatureConverter
    ''' <summary>
    ''' Not marked Serializable, so it cannot become a field of myRENSAZOSettings as it stands.
    ''' </summary>
    Public Fahrenheit As Boolean
    ''' <summary>
    ''' If applied as value × Multiplier + Adder, Celsius to Fahrenheit uses 1.8 and 32, so 25
    ''' gives 25 × 1.8 + 32 = 77.
    ''' </summary>
    Public Multiplier As Single
    Public Adder As Single
    Public Unit As String
End Structure

''' <summary>
''' Holds references to a mouse event's sender and MouseEventArgs. Copies share them, and both
''' are Nothing until set.
''' </summary>
Friend Structure myButtonStatus
    Public Active As Boolean
    Public sender As Object
    Public e As System.Windows.Forms.MouseEventArgs
End Structure

#Region "Microprocessors"

'-----------------------------------------------------------------------------------------------------------------
' pc2scp definition
'-----------------------------------------------------------------------------------------------------------------
Friend Structure pc2scp
    ' byte 0..3
    Public fan1speed As Byte                        'fan speed 1
    Public fan2speed As Byte                        'fan speed 2
    Public fan3speed As Byte                        'fan speed 3
    Public fan4speed As Byte                        'fan speed 4
    ' byte 4
    Public pumpspeed As Byte                        'pump speed
    ' byte 5..7
    Public redledintensity As Byte                  'red spectrum led intensity
    Public greenledintensity As Byte                'green spectrum led intensity
    Public blueledintensity As Byte                 'blue spectrum led intensity
    ' byte 8
    Public backlightintensity As Byte               'backlight lcd led intensity
    ''' <summary>
    ''' This is byte 9, between the backlight at 8 and the buzzer at 10. One Byte per field
    ''' gives 15 bytes, from fan1speed at 0 to bootme at 14. Keep the declaration order in step
    ''' with these offsets.
    ''' </summary>
    Public lcdcontrast As Byte                      'lcd contrast
    ' byte 10
    Public buzzerstate As Byte                      'buzzer state
    ' byte 11
    Public relaystate As Byte                       'relay state
    ' byte 12
    Public statusledstate As Byte                   'status led state
    ' byte 13
    Public mbtachospeed As Byte                     'motherboard pwm speed
    ' byte 14
    Public bootme As Byte
End Structure

'-----------------------------------------------------------------------------------------------------------------
' scp2pc definition
'-----------------------------------------------------------------------------------------------------------------
Friend Structure scp2pc
    ' byte 0..3
    Public fan1rpm As Long                          'fan1 rpm speed
    Public fan2rpm As Long                          'fan2 rpm speed
    Public fan3rpm As Long                          'fan3 rpm speed
    Public fan4rpm As Long                          'fan4 rpm speed
    ' byte4..7
    Public pumprpm As Long                          'pump rpm speed
    ' byte 8..23
    Public temp1 As Single                          'temperature 1
    ''' <summary>
    ''' temp1 to temp4 are 4-byte Singles: 4 × 4 = 16 bytes, filling positions 8 to 23. temp2
    ''' therefore starts at 12, temp3 at 16 and temp4 at 20.
    ''' </summary>
    Public temp2 As Single
    Public temp3 As Single
    Public temp4 As Single
End Structure

#End Region
