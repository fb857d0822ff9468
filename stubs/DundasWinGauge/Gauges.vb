' Stand-in for the Dundas gauge controls (Dundas.Gauges.WinControl), written from GalnoRo's own
' calls to them: only the types and members frmMain uses. Values keep their history and work out
' Min, Max and Average; indicators, pointers and knobs read their ValueSource; the mode knob turns
' with the mouse. Painting is plain: text, filled rectangles and pointer lines.
Namespace Global.Dundas.Gauges.WinControl

    Public Enum AntiAliasing
        All
    End Enum

    Public Enum TextAntiAliasingQuality
        Normal
        High
    End Enum

    Public Enum GradientType
        None
        TopBottom
        Center
    End Enum

    Public Enum BackFrameStyle
        None
        Simple
        Edged
    End Enum

    Public Enum BackFrameShape
        Rectangular
        RoundedRectangular
        Circular
        CircularN4
    End Enum

    Public Enum ShowSign
        None
    End Enum

    Public Enum MarkerStyle
        None
        Wedge
        Rectangle
        Circle
        Triangle
    End Enum

    Public Enum Placement
        Inside
        Cross
        Outside
    End Enum

    Public Enum DurationType
        Count
        Seconds
    End Enum

    Public Enum CircularPointerType
        Needle
        Marker
    End Enum

    Public Enum BarStart
        ScaleStart
    End Enum

    Public Enum GaugeOrientation
        Auto
    End Enum

    Public Enum FontUnit
        [Default]
    End Enum

    Public Enum StateIndicatorStyle
        Rectangle
    End Enum

    Public Class PointerPositionChangeArg
        Inherits EventArgs
    End Class

    ' Location, PivotPoint and Size are percentages of the container (or of the Parent gauge).
    Public Class GaugeLocation
        Public Property X As Single
        Public Property Y As Single
    End Class

    Public Class GaugeSize
        Public Property Width As Single
        Public Property Height As Single
    End Class

    Public Class BackFrame
        Public Property BackColor As Color
        Public Property BackGradientEndColor As Color
        Public Property BackGradientType As GradientType
        Public Property BorderColor As Color
        Public Property BorderWidth As Integer
        Public Property FrameColor As Color
        Public Property FrameGradientEndColor As Color
        Public Property FrameGradientType As GradientType
        Public Property FrameShape As BackFrameShape
        Public Property FrameStyle As BackFrameStyle
        Public Property FrameWidth As Single
    End Class

    Public Class LabelStyle
        Public Property DistanceFromScale As Single
        Public Property Font As Font
        Public Property FontUnit As FontUnit
        Public Property Placement As Placement
        Public Property RotateLabels As Boolean
        Public Property TextColor As Color
    End Class

    Public Class TickMark
        Public Property BorderColor As Color
        Public Property BorderWidth As Integer
        Public Property DistanceFromScale As Single
        Public Property FillColor As Color
        Public Property Length As Single
        Public Property Placement As Placement
        Public Property Shape As MarkerStyle
        Public Property Visible As Boolean = True
        Public Property Width As Single
    End Class

    ''' <summary>Anything kept in a NamedCollection: found by Name, knows what holds it.</summary>
    Public MustInherit Class GaugeItem
        Public Property Name As String = ""
        Friend Owner As Object

        Friend ReadOnly Property Container As GaugeContainer
            Get
                Dim item As GaugeItem = TryCast(Owner, GaugeItem)
                If item IsNot Nothing Then Return item.Container
                Return TryCast(Owner, GaugeContainer)
            End Get
        End Property
    End Class

    Public Class NamedCollection(Of T As GaugeItem)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Private ReadOnly _owner As Object

        Friend Sub New(owner As Object)
            _owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Dim found As T = Find(name)
                If found Is Nothing Then Throw New ArgumentException("No item named '" & name & "'.")
                Return found
            End Get
        End Property

        Friend Function Find(name As String) As T
            Return Me.FirstOrDefault(Function(i) i.Name = name)
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            item.Owner = _owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    ''' <summary>
    ''' An item bound to a value by ValueSource ("Default" or "Default.Min" and the like). With no
    ''' ValueSource it is off and keeps its own Value. Setting Value of an item bound to an input
    ''' value sets that input value.
    ''' </summary>
    Public MustInherit Class ValueItem
        Inherits GaugeItem

        Private _value As Double
        Public Property ValueSource As String = ""

        Public Property Value As Double
            Get
                If IsOff OrElse Container Is Nothing Then Return _value
                Return Container.SourceValue(ValueSource)
            End Get
            Set(value As Double)
                _value = value
                If IsOff OrElse Container Is Nothing Then Return
                Dim input As InputValue = Container.Values.Find(ValueSource)
                If input IsNot Nothing Then input.Value = value Else Container.Invalidate()
            End Set
        End Property

        Friend ReadOnly Property IsOff As Boolean
            Get
                Return String.IsNullOrEmpty(ValueSource)
            End Get
        End Property
    End Class

    Public Class InputValue
        Inherits GaugeItem

        Private _value As Double
        Friend ReadOnly History As New List(Of KeyValuePair(Of Date, Double))

        Public Property HistoryDepth As Long = 1000
        Public Property HistoryDepthType As DurationType
        Public ReadOnly Property CalculatedValues As New NamedCollection(Of CalculatedValue)(Me)

        Public Property Value As Double
            Get
                Return _value
            End Get
            Set(value As Double)
                _value = value
                History.Add(New KeyValuePair(Of Date, Double)(Date.Now, value))
                ' The trim counts entries only, so HistoryDepthType is ignored and a depth of 1000
                ' keeps 1000 values even when the type is Seconds; Dundas reads the depth as
                ' seconds in that case.
                While History.Count > HistoryDepth
                    History.RemoveAt(0)
                End While
                If Container IsNot Nothing Then Container.Invalidate()
            End Set
        End Property

        ''' <summary>A new table of the history, one row a recorded value.</summary>
        Public Function GetData() As DataTable
            Dim table As New DataTable
            table.Columns.Add("DateStamp", GetType(Date))
            table.Columns.Add("Value", GetType(Double))
            For Each entry As KeyValuePair(Of Date, Double) In History
                table.Rows.Add(entry.Key, entry.Value)
            Next
            Return table
        End Function

        ''' <summary>
        ''' The values recorded in the last <paramref name="seconds"/> up to the latest one (all of
        ''' them when seconds is 0); the current value alone while nothing is recorded.
        ''' </summary>
        Friend Function Recent(seconds As Double) As List(Of KeyValuePair(Of Date, Double))
            If History.Count = 0 Then Return New List(Of KeyValuePair(Of Date, Double)) From {New KeyValuePair(Of Date, Double)(Date.Now, _value)}
            Dim since As Date = History(History.Count - 1).Key.AddSeconds(-seconds)
            Return History.Where(Function(entry) seconds <= 0 OrElse entry.Key >= since).ToList()
        End Function
    End Class

    Public MustInherit Class CalculatedValue
        Inherits GaugeItem

        Public Property BaseValueName As String = ""
        ''' <summary>Length of the window, in seconds (PeriodType Seconds); 0 takes the whole history.</summary>
        Public Property Period As Double
        Public Property PeriodType As DurationType

        Friend ReadOnly Property Value As Double
            Get
                ' PeriodType is ignored here and Period is always taken as seconds; Dundas takes
                ' the last Period values when PeriodType is Count.
                Return Calculate(DirectCast(Owner, InputValue).Recent(Period))
            End Get
        End Property

        ' Only Min, Max and Average are read by the program.
        Friend Overridable Function Calculate(entries As List(Of KeyValuePair(Of Date, Double))) As Double
            ' CalculatedValueRateOfChange and CalculatedValueLinear don't override this, so a
            ' ValueSource naming one gives NaN; a pointer bound to it is then not drawn and an
            ' indicator shows "NaN". Dundas computes a rate of change for the one and applies
            ' Multiplier and Adder for the other.
            Return Double.NaN
        End Function
    End Class

    Public Class CalculatedValueMin
        Inherits CalculatedValue
        Friend Overrides Function Calculate(entries As List(Of KeyValuePair(Of Date, Double))) As Double
            Return entries.Min(Function(entry) entry.Value)
        End Function
    End Class

    Public Class CalculatedValueMax
        Inherits CalculatedValue
        Friend Overrides Function Calculate(entries As List(Of KeyValuePair(Of Date, Double))) As Double
            Return entries.Max(Function(entry) entry.Value)
        End Function
    End Class

    Public Class CalculatedValueAverage
        Inherits CalculatedValue
        Friend Overrides Function Calculate(entries As List(Of KeyValuePair(Of Date, Double))) As Double
            Return entries.Average(Function(entry) entry.Value)
        End Function
    End Class

    Public Class CalculatedValueRateOfChange
        Inherits CalculatedValue
        Public Property RateOfChangePeriod As Double
    End Class

    Public Class CalculatedValueLinear
        Inherits CalculatedValue
        Public Property Adder As Double
        Public Property Multiplier As Double
    End Class

    Public Class NumericIndicator
        Inherits ValueItem

        Public Property BackColor As Color
        Public Property BackGradientEndColor As Color
        Public Property BackGradientType As GradientType
        Public Property BorderColor As Color
        Public Property BorderWidth As Integer
        Public Property DecimalColor As Color
        Public Property Decimals As Integer
        Public Property DigitColor As Color
        Public Property Digits As Integer
        Public Property Font As Font
        Public Property FormatString As String = ""
        Public Property LedDimColor As Color
        Public ReadOnly Property Location As New GaugeLocation
        Public Property OffString As String = ""
        Public Property OutOfRangeString As String = ""
        Public Property Parent As String = ""
        Public Property SeparatorColor As Color
        Public Property ShowDecimalPoint As Boolean
        Public Property ShowSign As ShowSign
        Public ReadOnly Property Size As New GaugeSize

        Friend ReadOnly Property DisplayText As String
            Get
                If IsOff Then Return OffString
                Return Value.ToString(FormatString)
            End Get
        End Property
    End Class

    Public Class State
        Inherits GaugeItem

        Public Property StartValue As Double
        Public Property EndValue As Double
        Public Property FillColor As Color
        Public Property FillGradientEndColor As Color
        Public Property FillGradientType As GradientType
    End Class

    Public Class StateIndicator
        Inherits ValueItem

        Public Property FillColor As Color
        Public Property FillGradientEndColor As Color
        Public Property FillGradientType As GradientType
        Public Property IndicatorStyle As StateIndicatorStyle
        Public ReadOnly Property Location As New GaugeLocation
        Public Property Parent As String = ""
        Public Property ShadowOffset As Single
        Public ReadOnly Property Size As New GaugeSize
        Public ReadOnly Property States As New NamedCollection(Of State)(Me)
        Public Property Visible As Boolean = True

        ''' <summary>The colour of the state holding the value, else the indicator's own.</summary>
        Friend ReadOnly Property CurrentColor As Color
            Get
                If IsOff Then Return FillColor
                Dim v As Double = Value
                For Each s As State In States
                    If v >= s.StartValue AndAlso v <= s.EndValue Then Return s.FillColor
                Next
                Return FillColor
            End Get
        End Property
    End Class

    Public Class GaugeLabel
        Inherits GaugeItem

        Public Property Angle As Single
        Public Property BackColor As Color
        Public Property BackGradientEndColor As Color
        Public Property Font As Font
        Public ReadOnly Property Location As New GaugeLocation
        Public Property Parent As String = ""
        Public ReadOnly Property Size As New GaugeSize
        Public Property Text As String = ""
        Public Property TextAlignment As ContentAlignment = ContentAlignment.TopLeft
        Public Property TextColor As Color
    End Class

    Public MustInherit Class RangeBase
        Inherits GaugeItem

        Public Property DistanceFromScale As Single
        Public Property StartValue As Double
        Public Property EndValue As Double
        Public Property StartWidth As Single
        Public Property EndWidth As Single
        Public Property FillColor As Color
        Public Property FillGradientEndColor As Color
        Public Property Placement As Placement
    End Class

    Public Class CircularRange
        Inherits RangeBase
        Public Property BorderColor As Color
        Public Property BorderWidth As Integer
    End Class

    Public Class LinearRange
        Inherits RangeBase
    End Class

    Public MustInherit Class ScaleBase
        Inherits GaugeItem

        Public Property BorderColor As Color
        Public Property FillColor As Color
        Public Property Interval As Double
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorTickMark As New TickMark
        Public ReadOnly Property MinorTickMark As New TickMark
        Public Property ShadowOffset As Single
        Public Property Width As Single
    End Class

    ''' <summary>Angles are in degrees, clockwise from straight down.</summary>
    Public Class CircularScale
        Inherits ScaleBase

        Public Property Minimum As Double
        Public Property Maximum As Double = 100
        Public Property Radius As Single
        Public Property StartAngle As Single
        Public Property SweepAngle As Single

        Friend Function AngleOf(v As Double) As Double
            v = Math.Max(Minimum, Math.Min(Maximum, v))
            Return StartAngle + (v - Minimum) / (Maximum - Minimum) * SweepAngle
        End Function

        ''' <summary>The value at an angle; an angle off the scale goes to the nearer end.</summary>
        Friend Function ValueAt(angle As Double) As Double
            Dim offset As Double = ((angle - StartAngle) Mod 360 + 360) Mod 360
            If offset > SweepAngle Then offset = If(offset - SweepAngle < 360 - offset, SweepAngle, 0)
            Return Minimum + offset / SweepAngle * (Maximum - Minimum)
        End Function
    End Class

    Public Class LinearScale
        Inherits ScaleBase
        Public Property StartMargin As Single
        Public Property EndMargin As Single
    End Class

    Public MustInherit Class PointerBase
        Inherits ValueItem

        Public Property BorderWidth As Integer
        Public Property DistanceFromScale As Single
        Public Property FillColor As Color
        Public Property FillGradientEndColor As Color
        Public Property Interactive As Boolean
        Public Property MarkerLength As Single
        Public Property MarkerStyle As MarkerStyle
        Public Property SnappingEnabled As Boolean
        Public Property SnappingInterval As Double
        Public Property Width As Single
    End Class

    Public Class CircularPointer
        Inherits PointerBase

        Public Property BarStart As BarStart
        Public Property BorderColor As Color
        Public Property CapFillColor As Color
        Public Property CapFillGradientEndColor As Color
        Public Property CapReflection As Boolean
        Public Property CapWidth As Single
        Public Property FillGradientType As GradientType
        Public Property Placement As Placement
        Public Property Type As CircularPointerType
    End Class

    Public Class LinearPointer
        Inherits PointerBase

        Public Property ShadowOffset As Single
        Public Property ThermometerBackColor As Color
        Public Property ThermometerBackGradientEndColor As Color
    End Class

    ''' <summary>A knob turned with the mouse around its gauge's pivot; Width is a percentage of the scale radius.</summary>
    Public Class Knob
        Inherits ValueItem

        Public Property BorderColor As Color
        Public Property CapFillColor As Color
        Public Property CapFillGradientEndColor As Color
        Public Property CapFillGradientType As GradientType
        Public Property CapShadowOffset As Single
        Public Property CapWidth As Single
        Public Property FillColor As Color
        Public Property FillGradientEndColor As Color
        Public Property FillGradientType As GradientType
        Public Property MarkerFillColor As Color
        Public Property MarkerFillGradientType As GradientType
        Public Property MarkerLength As Single
        Public Property MarkerPosition As Single
        Public Property MarkerStyle As MarkerStyle
        Public Property ShadowOffset As Single
        Public Property SnappingEnabled As Boolean
        Public Property SnappingInterval As Double
        Public Property Width As Single
    End Class

    Public Class CircularGauge
        Inherits GaugeItem

        Public ReadOnly Property BackFrame As New BackFrame
        Public ReadOnly Property Location As New GaugeLocation
        Public ReadOnly Property Size As New GaugeSize
        Public ReadOnly Property PivotPoint As New GaugeLocation
        Public ReadOnly Property Knobs As New NamedCollection(Of Knob)(Me)
        Public ReadOnly Property Pointers As New NamedCollection(Of CircularPointer)(Me)
        Public ReadOnly Property Ranges As New NamedCollection(Of CircularRange)(Me)
        Public ReadOnly Property Scales As New NamedCollection(Of CircularScale)(Me)
    End Class

    Public Class LinearGauge
        Inherits GaugeItem

        Public ReadOnly Property BackFrame As New BackFrame
        Public ReadOnly Property Location As New GaugeLocation
        Public ReadOnly Property Size As New GaugeSize
        Public Property Orientation As GaugeOrientation
        Public ReadOnly Property Pointers As New NamedCollection(Of LinearPointer)(Me)
        Public ReadOnly Property Ranges As New NamedCollection(Of LinearRange)(Me)
        Public ReadOnly Property Scales As New NamedCollection(Of LinearScale)(Me)
    End Class

    Public Class GaugeContainer
        Inherits Control
        Implements ISupportInitialize

        Private _turning As Knob

        Public Event PointerPositionChange As EventHandler(Of PointerPositionChangeArg)

        Public Property AntiAliasing As AntiAliasing
        Public Property AutoLayout As Boolean
        Public ReadOnly Property BackFrame As New BackFrame
        Public Property InternalBackgroundPaint As Boolean
        Public Property TextAntiAliasingQuality As TextAntiAliasingQuality
        Public ReadOnly Property CircularGauges As New NamedCollection(Of CircularGauge)(Me)
        Public ReadOnly Property LinearGauges As New NamedCollection(Of LinearGauge)(Me)
        Public ReadOnly Property NumericIndicators As New NamedCollection(Of NumericIndicator)(Me)
        Public ReadOnly Property StateIndicators As New NamedCollection(Of StateIndicator)(Me)
        Public ReadOnly Property Labels As New NamedCollection(Of GaugeLabel)(Me)
        Public ReadOnly Property Values As New NamedCollection(Of InputValue)(Me)

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        ''' <summary>
        ''' Both methods are empty in this stub, so every property set between BeginInit and EndInit
        ''' takes effect and repaints at once. The ISupportInitialize contract lets a real control
        ''' put that work off until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>"Name" is an input value, "Name.Calc" one of its calculated values; NaN if missing.</summary>
        Friend Function SourceValue(source As String) As Double
            Dim parts() As String = source.Split("."c)
            Dim input As InputValue = Values.Find(parts(0))
            If input Is Nothing Then Return Double.NaN
            If parts.Length = 1 Then Return input.Value
            Dim calculated As CalculatedValue = input.CalculatedValues.Find(parts(1))
            Return If(calculated Is Nothing, Double.NaN, calculated.Value)
        End Function

        ' Geometry: percentages of the container, or of the gauge named by Parent "CircularGauges.Name".
        Private Function ItemRect(location As GaugeLocation, size As GaugeSize, parent As String) As RectangleF
            Dim frame As RectangleF = ClientRectangle
            If parent.StartsWith("CircularGauges.") Then
                Dim gauge As CircularGauge = CircularGauges.Find(parent.Substring("CircularGauges.".Length))
                If gauge IsNot Nothing Then frame = GaugeRect(gauge)
            End If
            Return New RectangleF(frame.X + frame.Width * location.X / 100, frame.Y + frame.Height * location.Y / 100,
                                  frame.Width * size.Width / 100, frame.Height * size.Height / 100)
        End Function

        ''' <summary>A circular gauge is the largest square centred in its Location and Size box.</summary>
        Private Function GaugeRect(gauge As CircularGauge) As RectangleF
            Dim box As RectangleF = ItemRect(gauge.Location, gauge.Size, "")
            Dim side As Single = Math.Min(box.Width, box.Height)
            Return New RectangleF(box.X + (box.Width - side) / 2, box.Y + (box.Height - side) / 2, side, side)
        End Function

        Private Function Pivot(gauge As CircularGauge) As PointF
            Dim r As RectangleF = GaugeRect(gauge)
            Return New PointF(r.X + r.Width * gauge.PivotPoint.X / 100, r.Y + r.Height * gauge.PivotPoint.Y / 100)
        End Function

        Private Function ScaleRadius(gauge As CircularGauge) As Single
            Return GaugeRect(gauge).Width * gauge.Scales(0).Radius / 100
        End Function

        Private Shared Function PointAt(center As PointF, angle As Double, radius As Single) As PointF
            Dim radians As Double = angle * Math.PI / 180
            Return New PointF(CSng(center.X - radius * Math.Sin(radians)), CSng(center.Y + radius * Math.Cos(radians)))
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Using back As New SolidBrush(BackFrame.BackColor)
                g.FillRectangle(back, ClientRectangle)
            End Using

            ' Only circular gauges are drawn. The linear gauges in LinearGauges, and the ranges,
            ' tick marks and scale labels of every gauge, are kept but never painted, unlike in
            ' the Dundas control.
            For Each gauge As CircularGauge In CircularGauges
                Using face As New SolidBrush(gauge.BackFrame.BackColor)
                    g.FillEllipse(face, GaugeRect(gauge))
                End Using
                If gauge.Scales.Count = 0 Then Continue For
                Dim center As PointF = Pivot(gauge)
                Dim radius As Single = ScaleRadius(gauge)
                For Each k As Knob In gauge.Knobs
                    Dim r As Single = radius * k.Width / 100
                    Using fill As New SolidBrush(k.FillColor)
                        g.FillEllipse(fill, center.X - r, center.Y - r, 2 * r, 2 * r)
                    End Using
                Next
                For Each p As CircularPointer In gauge.Pointers
                    Dim v As Double = p.Value
                    If Double.IsNaN(v) Then Continue For
                    Dim angle As Double = gauge.Scales(0).AngleOf(v)
                    ' A needle runs from the pivot; a marker is a short stroke at the scale.
                    Dim inner As Single = If(p.Type = CircularPointerType.Marker, radius * 0.8F, 0)
                    Using pen As New Pen(If(p.FillColor.IsEmpty, ForeColor, p.FillColor), 2)
                        g.DrawLine(pen, PointAt(center, angle, inner), PointAt(center, angle, radius))
                    End Using
                Next
            Next

            For Each indicator As StateIndicator In StateIndicators
                If Not indicator.Visible Then Continue For
                Using fill As New SolidBrush(indicator.CurrentColor)
                    g.FillRectangle(fill, ItemRect(indicator.Location, indicator.Size, indicator.Parent))
                End Using
            Next

            For Each indicator As NumericIndicator In NumericIndicators
                Using text As New SolidBrush(If(indicator.DigitColor.IsEmpty, ForeColor, indicator.DigitColor))
                    g.DrawString(indicator.DisplayText, If(indicator.Font, Font), text, ItemRect(indicator.Location, indicator.Size, indicator.Parent))
                End Using
            Next

            For Each label As GaugeLabel In Labels
                ' ContentAlignment is one bit of 1..1024: its bit number mod 4 is the column, \ 4 the row.
                Dim bit As Integer = CInt(Math.Log(label.TextAlignment, 2))
                Using text As New SolidBrush(label.TextColor), format As New StringFormat
                    format.Alignment = CType(bit Mod 4, StringAlignment)
                    format.LineAlignment = CType(bit \ 4, StringAlignment)
                    g.DrawString(label.Text, If(label.Font, Font), text, ItemRect(label.Location, label.Size, label.Parent), format)
                End Using
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            For Each gauge As CircularGauge In CircularGauges
                For Each k As Knob In gauge.Knobs
                    Dim center As PointF = Pivot(gauge)
                    Dim distance As Double = Math.Sqrt((e.X - center.X) ^ 2 + (e.Y - center.Y) ^ 2)
                    If distance <= ScaleRadius(gauge) * k.Width / 100 Then
                        _turning = k
                        TurnKnob(e.Location)
                        Return
                    End If
                Next
            Next
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If _turning IsNot Nothing AndAlso e.Button = MouseButtons.Left Then TurnKnob(e.Location)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            _turning = Nothing
        End Sub

        ''' <summary>Sets the turning knob to the value at the mouse's angle and reports a change.</summary>
        Private Sub TurnKnob(mouse As Point)
            Dim gauge As CircularGauge = DirectCast(_turning.Owner, CircularGauge)
            Dim scale As CircularScale = gauge.Scales(0)
            Dim center As PointF = Pivot(gauge)
            Dim angle As Double = Math.Atan2(center.X - mouse.X, mouse.Y - center.Y) * 180 / Math.PI
            Dim v As Double = scale.ValueAt(angle)
            If _turning.SnappingEnabled AndAlso _turning.SnappingInterval > 0 Then
                v = Math.Round(v / _turning.SnappingInterval) * _turning.SnappingInterval
            End If
            v = Math.Max(scale.Minimum, Math.Min(scale.Maximum, v))
            If v = _turning.Value Then Return
            _turning.Value = v
            RaiseEvent PointerPositionChange(Me, New PointerPositionChangeArg)
        End Sub
    End Class

End Namespace
