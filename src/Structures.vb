#Region "ChartStructures"

'---------------------------------------------------------------------------------------------------
'Chart
'---------------------------------------------------------------------------------------------------
Friend Structure myChartColors
    ''' <summary>
    ''' Each chart entry is a myColor wrapper, not a bare Color, so drawing code reads the actual
    ''' value through its Color member, for example Background.Color.
    ''' </summary>
    Public Background As myColor
    Public Axis As myColor
    Public AxisText As myColor
    Public TickFill As myColor
    Public Text As myColor
    Public LegendBackground As myColor
    Public LegendText As myColor
    Public ChartSeries1Color As myColor
    ''' <summary>
    ''' Both series colors share the one ChartSeriesShadow entry below.
    ''' </summary>
    Public ChartSeries2Color As myColor
    Public ChartSeriesShadow As myColor
End Structure

#End Region

#Region "ColorStructures"

'---------------------------------------------------------------------------------------------------
'colorscheme
'---------------------------------------------------------------------------------------------------
Friend Structure myColorScheme
    ''' <summary>
    ''' Font is a reference type. Copying a myColorScheme, which is a value type, copies the nested
    ''' color structures, but both copies point at the same Font object, so disposing it through one
    ''' copy affects the other.
    ''' </summary>
    Public Font As Font
    ''' <summary>
    ''' Each section groups the colors for one part of the interface. The Temperature, Fan, Knob and
    ''' Slider sections are built from the shared container, scale, pointer and numeric-display
    ''' structures under GeneralStructures.
    ''' </summary>
    Public SysTray As mySysTrayColors
    Public Temperature As myTemperatureColors
    Public Fan As myFanGaugeColors
    Public Chart As myChartColors
    Public Knob As myKnobColors
    Public Slider As mySliderColors
    Public SysInfo As mySystemInfoColors
    Public General As myGeneralColors
End Structure

'---------------------------------------------------------------------------------------------------
'color
'---------------------------------------------------------------------------------------------------
Friend Structure myColor
    ''' <summary>
    ''' A myColor whose Color is never assigned holds the default Color value, Color.Empty, because
    ''' structures are zero-initialised rather than constructed.
    ''' </summary>
    Public Color As Color
    ''' <summary>
    ''' As a Const, this value belongs to the type rather than to each instance. It is not stored
    ''' per color, is the same for every myColor, and cannot be set when a scheme is filled in.
    ''' </summary>
    Public Const Transparency As Integer = 255
End Structure

#End Region

#Region "GaugeStructures"

'---------------------------------------------------------------------------------------------------
'Gauge Temperature
'---------------------------------------------------------------------------------------------------
'NumericDisplay
'---------------------------------------------------------------------------------------------------
Friend Structure myTemperatureColors
    ''' <summary>
    ''' Temperature colors use the same myNumericDisplayColors and myContainerColors types as the
    ''' fan gauge, so a field added to either type appears in both sections.
    ''' </summary>
    Public NumericDisplay As myNumericDisplayColors
    Public Container As myContainerColors
End Structure

'---------------------------------------------------------------------------------------------------
'Gauge Fan
'---------------------------------------------------------------------------------------------------
'NumericDisplay
'Gauge
'Scale
'Pointer
'Label
'---------------------------------------------------------------------------------------------------
Friend Structure myFanGaugeColors
    ''' <summary>
    ''' The fan gauge starts from the temperature layout and adds colors for the gauge body, scale,
    ''' pointer and label.
    ''' </summary>
    Public NumericDisplay As myNumericDisplayColors
    Public Container As myContainerColors
    Public Gauge As myGaugeColors
    Public Scale As myScaleColors
    Public Pointer As myPointerColors
    Public Label As myLabelColors
End Structure

'---------------------------------------------------------------------------------------------------
'Knob
'---------------------------------------------------------------------------------------------------
Friend Structure myKnobColors
    ''' <summary>
    ''' This is the same myScaleColors type used by the fan gauge and the slider.
    ''' </summary>
    Public Scale As myScaleColors
    ''' <summary>
    ''' The knob body, the cap and the range each come as a Fill/End pair of colors. RangeBorder is
    ''' the knob's only border entry.
    ''' </summary>
    Public KnobFill As myColor
    Public KnobEnd As myColor
    Public KnobCapFill As myColor
    Public KnobCapEnd As myColor
    Public RangeBorder As myColor
    Public RangeFill As myColor
    Public RangeEnd As myColor
    ''' <summary>
    ''' This Text/TextDimmed pair mirrors the one in myNumericDisplayColors.
    ''' </summary>
    Public Text As myColor
    Public TextDimmed As myColor
End Structure

#End Region

#Region "ImageStructures"

'---------------------------------------------------------------------------------------------------
'skin
'---------------------------------------------------------------------------------------------------
Friend Structure mySkinGraphics
    ''' <summary>
    ''' Image fields start as Nothing in a new mySkinGraphics, so each image that is drawn must be
    ''' assigned first.
    ''' </summary>
    Public Frame As Image
    Public FrameAbout As Image
    Public FrameNotify As Image
    Public SysInfoButtons As mySysInfoButtonsGraphics
    Public MenuButtons As myMenuButtonsGraphics
    Public Buttons As myButtonsGraphics
    Public NumericUpDown As myNumericUpDownGraphics
    Public CheckBox As myCheckBoxGraphics
    ''' <summary>
    ''' One mySkinGraphics value carries both its images and its color scheme. Copying it copies the
    ''' color values, but the copy shares the same Image and Font objects.
    ''' </summary>
    Public ColorScheme As myColorScheme
End Structure

'---------------------------------------------------------------------------------------------------
'menu buttons
'---------------------------------------------------------------------------------------------------
Friend Structure myMenuButtonsGraphics
    ''' <summary>
    ''' The menu buttons share one Hover image and one Click image instead of having a pair per
    ''' button.
    ''' </summary>
    Public LeftCap As Image
    Public RightCap As Image
    Public Temperature As Image
    Public FanRPM As Image
    Public Graphs As Image
    Public FanSetup As Image
    Public SystemInfo As Image
    Public SoftwareSetup As Image
    Public Hover As Image
    Public Click As Image
End Structure

'---------------------------------------------------------------------------------------------------
'system information buttons
'---------------------------------------------------------------------------------------------------
Friend Structure mySysInfoButtonsGraphics
    ''' <summary>
    ''' The system-info buttons have end caps and one image per entry, with no hover or click images
    ''' of their own.
    ''' </summary>
    Public LeftCap As Image
    Public RightCap As Image
    Public CPU As Image
    Public OS As Image
    Public MB As Image
    Public VGA As Image
    Public BIOS As Image
    Public SC As Image
End Structure

'---------------------------------------------------------------------------------------------------
'buttons
'---------------------------------------------------------------------------------------------------
Friend Structure myButtonsGraphics
    ''' <summary>
    ''' Most buttons have a single image. State images come as the shared Hover/Click pair, separate
    ''' sets for the firmware, reset and notify buttons, and click-only images for Help, Minimize
    ''' and Close.
    ''' </summary>
    Public LeftCap As Image
    Public RightCap As Image
    ''' <summary>
    ''' These are alternative cap images, kept beside the plain LeftCap and RightCap.
    ''' </summary>
    Public LeftCapTransparency As Image
    Public RightCapTransparency As Image
    Public Fan1 As Image
    Public Fan2 As Image
    Public Fan3 As Image
    Public Fan4 As Image
    Public FanReset As Image
    Public Temperature1 As Image
    Public Temperature2 As Image
    Public Temperature3 As Image
    Public Temperature4 As Image
    Public TemperatureReset As Image
    Public Help As Image
    Public Minimize As Image
    Public Close As Image
    Public FWBrowse As Image
    Public FWMode As Image
    Public FWUpdate As Image
    Public FWReset As Image
    Public HoverFW As Image
    Public ClickFW As Image
    ''' <summary>
    ''' These are generic hover and click images. The firmware, reset and notify buttons have their
    ''' own variants listed around this pair.
    ''' </summary>
    Public Hover As Image
    Public Click As Image
    Public ClickHelp As Image
    Public ClickMinimize As Image
    Public ClickClose As Image
    Public ClickReset As Image
    Public HoverReset As Image
    Public Notify As Image
    Public HoverNotify As Image
    Public ClickNotify As Image
End Structure

'---------------------------------------------------------------------------------------------------
'NumericUpDown
'---------------------------------------------------------------------------------------------------
Friend Structure myNumericUpDownGraphics
    ''' <summary>
    ''' NumericUpDown is the base image. The up and down halves each have their own hover and click
    ''' images.
    ''' </summary>
    Public NumericUpDown As Image
    Public HoverUp As Image
    Public HoverDown As Image
    Public ClickUp As Image
    Public ClickDown As Image
End Structure

'---------------------------------------------------------------------------------------------------
'CheckBox
'---------------------------------------------------------------------------------------------------
Friend Structure myCheckBoxGraphics
    ''' <summary>
    ''' The box and its tick mark are separate images.
    ''' </summary>
    Public CheckBox As Image
    Public TickMark As Image
End Structure

#End Region

#Region "SystemInfoStructures"

'---------------------------------------------------------------------------------------------------
'system info
'---------------------------------------------------------------------------------------------------
Friend Structure mySystemInfoColors
    ''' <summary>
    ''' This type has the same two fields as myGeneralColors but is a distinct type, so values
    ''' cannot be assigned directly from one to the other.
    ''' </summary>
    Public Text As myColor
    Public Background As myColor
End Structure

#End Region

#Region "SystemTrayStructures"

'-----------------------------------------------------------------------------------------------------------------
'   SysTray 
'-----------------------------------------------------------------------------------------------------------------
Friend Structure mySysTrayColors
    'NotifyIconFrame
    Public NotifyIconFrame As myColor
    ''' <summary>
    ''' Both tray entries are plain myColor values; there is no font or image here.
    ''' </summary>
    Public NotifyIconColor As myColor
End Structure

#End Region

#Region "SliderStructures"

'---------------------------------------------------------------------------------------------------
'slider
'---------------------------------------------------------------------------------------------------
Friend Structure mySliderColors
    ''' <summary>
    ''' Slider colors use the container, scale and pointer structures from the gauges, but have no
    ''' gauge body or label colors.
    ''' </summary>
    Public Container As myContainerColors
    Public Scale As myScaleColors
    Public Pointer As myPointerColors
End Structure

#End Region

#Region "GeneralStructures"

'-----------------------------------------------------------------------------------------------------------------
Friend Structure myGeneralColors
    ''' <summary>
    ''' Text and Background here are myColor wrappers like everywhere else, not bare Color values.
    ''' </summary>
    Public Text As myColor
    Public Background As myColor
End Structure

'-----------------------------------------------------------------------------------------------------------------
Friend Structure myGaugeColors
    ''' <summary>
    ''' The background and the back frame each take a Fill/End pair; Border is a single color.
    ''' </summary>
    Public BackgroundFill As myColor
    Public BackgroundEnd As myColor
    Public BackFrameFill As myColor
    Public BackFrameEnd As myColor
    Public Border As myColor
End Structure

'-----------------------------------------------------------------------------------------------------------------
Friend Structure myPointerColors
    ''' <summary>
    ''' The pointer body and its cap follow the same Fill/End pairing as the knob and gauge
    ''' structures.
    ''' </summary>
    Public Border As myColor
    Public PointerFill As myColor
    Public PointerEnd As myColor
    Public PointerCapFill As myColor
    Public PointerCapEnd As myColor
End Structure

'-----------------------------------------------------------------------------------------------------------------
Friend Structure myScaleColors
    ''' <summary>
    ''' Ticks are split into major and minor, each with its own fill and border color, while the
    ''' scale labels share one color.
    ''' </summary>
    Public Label As myColor
    Public MajorTickFill As myColor
    Public MajorTickBorder As myColor
    Public MinorTickFill As myColor
    Public MinorTickBorder As myColor
End Structure

'-----------------------------------------------------------------------------------------------------------------
Friend Structure myNumericDisplayColors
    ''' <summary>
    ''' RangeOK, RangeCaution and RangeAlert are three independent colors held beside Text and
    ''' TextDimmed.
    ''' </summary>
    Public Text As myColor
    Public TextDimmed As myColor
    Public RangeOK As myColor
    Public RangeCaution As myColor
    Public RangeAlert As myColor
End Structure

'---------------------------------------------------------------------------------------------------
Friend Structure myContainerColors
    ''' <summary>
    ''' This type is used by the temperature, fan gauge and slider sections.
    ''' </summary>
    Public Border As myColor
    Public Background As myColor
End Structure

'-----------------------------------------------------------------------------------------------------------------
Friend Structure myLabelColors
    ''' <summary>
    ''' This single-field type is referenced only by myFanGaugeColors among the structures shown.
    ''' </summary>
    Public Text As myColor
End Structure

#End Region
