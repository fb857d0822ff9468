'-----------------------------------------------------------------------------------------------------------------
'   Stand-in for the Dundas chart control (Dundas.Charting.WinControl), written from the program's calls
'   (TempChart and FanChart on the Graphs panel). Only what the program uses is here; what it only sets
'   is a plain property. Painting stays plain: the first title, the legend text, the plot area with its
'   Y labels and one line per series.
'-----------------------------------------------------------------------------------------------------------------
Namespace Global.Dundas.Charting.WinControl

    Public Enum AntiAliasing
        All
    End Enum

    Public Enum TextAntiAliasingQuality
        High
    End Enum

    Public Enum BorderSkinStyle
        None
    End Enum

    Public Enum ChartDashStyle
        Solid
        Dash
    End Enum

    Public Enum LegendDocking
        Top
    End Enum

    Public Enum LegendStyle
        Column
    End Enum

    Public Enum ChartValueTypes
        DateTime
    End Enum

    Public Enum IntervalAutoMode
        FixedCount
    End Enum

    Public Enum DateTimeIntervalType
        Minutes
    End Enum

    Public Enum ScrollBarButtonStyle
        SmallScroll
    End Enum

    Public Class Chart
        Inherits Control
        Implements ComponentModel.ISupportInitialize

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw, True)
            ChartAreas = New ChartElementCollection(Of ChartArea)(Me)
            Legends = New ChartElementCollection(Of Legend)(Me)
            Series = New ChartElementCollection(Of Series)(Me)
            Titles = New ChartElementCollection(Of Title)(Me)
        End Sub

        Public ReadOnly Property ChartAreas As ChartElementCollection(Of ChartArea)
        Public ReadOnly Property Legends As ChartElementCollection(Of Legend)
        Public ReadOnly Property Series As ChartElementCollection(Of Series)
        Public ReadOnly Property Titles As ChartElementCollection(Of Title)
        Public ReadOnly Property BorderSkin As New BorderSkin
        Public Property AntiAliasing As AntiAliasing
        Public Property TextAntiAliasingQuality As TextAntiAliasingQuality
        Public Property BorderColor As Color
        Public Property BorderWidth As Integer
        Public Property BorderStyle As ChartDashStyle
        Public Property BorderLineColor As Color
        Public Property BorderLineWidth As Integer

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub

        ' Top down: the first title, the first legend (when enabled), then the first chart area.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim top = 0.0F

            If Titles.Count > 0 Then
                Dim title = Titles(0)
                Dim titleFont = If(title.Font, Font)
                Dim size = g.MeasureString(title.Text, titleFont)
                Using brush As New SolidBrush(title.Color)
                    g.DrawString(title.Text, titleFont, brush, (Width - size.Width) / 2, top)
                End Using
                top += size.Height
            End If

            If Legends.Count > 0 AndAlso Legends(0).Enabled Then
                ' A colour mark and the legend text (or the name) of each series, side by side.
                Dim legend = Legends(0)
                Dim legendFont = If(legend.Font, Font)
                Dim lineHeight = legendFont.GetHeight(g)
                Dim left = 2.0F
                For Each item In Series
                    Dim text = If(String.IsNullOrEmpty(item.LegendText), item.Name, item.LegendText)
                    Using mark As New SolidBrush(item.Color), brush As New SolidBrush(legend.FontColor)
                        g.FillRectangle(mark, left, top + lineHeight / 4, lineHeight / 2, lineHeight / 2)
                        left += lineHeight
                        g.DrawString(text, legendFont, brush, left, top)
                    End Using
                    left += g.MeasureString(text, legendFont).Width + lineHeight
                Next
                top += lineHeight
            End If

            If ChartAreas.Count > 0 Then
                ChartAreas(0).Paint(g, New RectangleF(0, top, Width, Height - top))
            End If
        End Sub
    End Class

    ' What the chart's parts share: the name they are found by and the chart they were added to.
    Public MustInherit Class ChartElement
        Public Property Name As String
        Friend Chart As Chart
    End Class

    ' A chart's areas, legends, series or titles, reached by index or by name.
    Public Class ChartElementCollection(Of T As ChartElement)
        Inherits ObjectModel.Collection(Of T)

        Private ReadOnly owner As Chart

        Friend Sub New(owner As Chart)
            Me.owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Return Me.First(Function(element) element.Name = name)
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            item.Chart = owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class BorderSkin
        Public Property SkinStyle As BorderSkinStyle
        Public Property FrameBackColor As Color
        Public Property PageColor As Color
    End Class

    Public Class Title
        Inherits ChartElement
        Public Property Text As String
        Public Property Font As Font
        Public Property Color As Color = Color.Black
    End Class

    Public Class Legend
        Inherits ChartElement
        Public Property Enabled As Boolean = True
        Public Property Font As Font
        Public Property FontColor As Color = Color.Black
        Public Property BackColor As Color
        Public Property Docking As LegendDocking
        Public Property DockToChartArea As String
        Public Property LegendStyle As LegendStyle
    End Class

    ' How points are drawn; a series inherits these for all of its points.
    Public Class DataPointAttributes
        Inherits ChartElement
        Public Property LegendText As String
        Public Property Color As Color = Color.Black
        Public Property BorderColor As Color
        Public Property BorderWidth As Integer = 1
        Public Property ShadowColor As Color
        Public Property ShadowOffset As Integer
    End Class

    Public Class Series
        Inherits DataPointAttributes

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub

        Public ReadOnly Property Points As DataPointCollection
        Public Property ChartType As String
        Public Property XValueType As ChartValueTypes
        Public Property PaletteCustomColors As Color()
    End Class

    ' X values are kept as OLE Automation dates, Y values as numbers. Every change repaints the
    ' series' chart, so a chart follows its data without being invalidated itself.
    Public Class DataPointCollection
        Private ReadOnly owner As Series
        Friend ReadOnly XValues As New List(Of Double)
        Friend ReadOnly YValues As New List(Of Double)

        Friend Sub New(owner As Series)
            Me.owner = owner
        End Sub

        Public Sub Clear()
            XValues.Clear()
            YValues.Clear()
            owner.Chart?.Invalidate()
        End Sub

        ' Adds one point for each row: X is the DateTime in xField of xSource's row, Y the number in
        ' yField of the same row of ySource.
        Public Sub DataBindXY(xSource As DataView, xField As String, ySource As DataView, yField As String)
            For i = 0 To Math.Min(xSource.Count, ySource.Count) - 1
                XValues.Add(CDate(xSource(i)(xField)).ToOADate())
                YValues.Add(CDbl(ySource(i)(yField)))
            Next
            owner.Chart?.Invalidate()
        End Sub
    End Class

    Public Class ChartArea
        Inherits ChartElement

        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property InnerPlotPosition As New ElementPosition
        Public ReadOnly Property CursorX As New ChartCursor
        Public ReadOnly Property CursorY As New ChartCursor
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property BorderWidth As Integer
        Public Property BorderStyle As ChartDashStyle

        ' Works out each axis' range from its Minimum and Maximum, or from the chart's points where
        ' they are NaN.
        Public Sub ReCalc()
            Dim xValues As New List(Of Double)
            Dim yValues As New List(Of Double)
            For Each item In Chart.Series
                xValues.AddRange(item.Points.XValues)
                yValues.AddRange(item.Points.YValues)
            Next
            AxisX.Calc(xValues)
            AxisY.Calc(yValues)
        End Sub

        ' Draws the plot area into box: its back colour, the axis lines, the Y labels (each Interval
        ' from minimum to maximum, or those two) and each series' points within the axes' range.
        Friend Sub Paint(g As Graphics, box As RectangleF)
            ReCalc()
            Dim plot As RectangleF
            With InnerPlotPosition
                If .Auto Then
                    plot = RectangleF.FromLTRB(box.Left + 30, box.Top + 5, box.Right - 5, box.Bottom - 5)
                Else
                    ' X, Y, Width and Height are percentages of the area.
                    plot = New RectangleF(box.X + box.Width * .X / 100, box.Y + box.Height * .Y / 100,
                                          box.Width * .Width / 100, box.Height * .Height / 100)
                End If
            End With
            If Not BackColor.IsEmpty Then
                Using brush As New SolidBrush(BackColor)
                    g.FillRectangle(brush, plot)
                End Using
            End If
            Using pen As New Pen(AxisY.LineColor, AxisY.LineWidth)
                g.DrawLine(pen, plot.Left, plot.Top, plot.Left, plot.Bottom)
            End Using
            Using pen As New Pen(AxisX.LineColor, AxisX.LineWidth)
                g.DrawLine(pen, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
            End Using

            Dim ySpan = AxisY.ViewMaximum - AxisY.ViewMinimum
            Dim xSpan = AxisX.ViewMaximum - AxisX.ViewMinimum
            If AxisY.LabelStyle.Enabled Then
                Dim labelFont = If(AxisY.LabelStyle.Font, Chart.Font)
                Dim stepSize = If(AxisY.Interval > 0, AxisY.Interval, ySpan)
                Using brush As New SolidBrush(AxisY.LabelStyle.FontColor)
                    For i = 0 To CInt(Math.Floor(ySpan / stepSize + 0.000001))
                        Dim value = AxisY.ViewMinimum + i * stepSize
                        Dim text = value.ToString(AxisY.LabelStyle.Format)
                        Dim size = g.MeasureString(text, labelFont)
                        Dim y = plot.Bottom - CSng((value - AxisY.ViewMinimum) / ySpan) * plot.Height
                        g.DrawString(text, labelFont, brush, plot.Left - size.Width, y - size.Height / 2)
                    Next
                End Using
            End If

            g.SetClip(plot)
            For Each item In Chart.Series
                Dim points As New List(Of PointF)
                For i = 0 To item.Points.XValues.Count - 1
                    Dim x = item.Points.XValues(i)
                    If x >= AxisX.ViewMinimum AndAlso x <= AxisX.ViewMaximum Then
                        points.Add(New PointF(plot.Left + CSng((x - AxisX.ViewMinimum) / xSpan) * plot.Width,
                                              plot.Bottom - CSng((item.Points.YValues(i) - AxisY.ViewMinimum) / ySpan) * plot.Height))
                    End If
                Next
                If points.Count > 1 Then
                    Using pen As New Pen(item.Color, item.BorderWidth)
                        g.DrawLines(pen, points.ToArray())
                    End Using
                End If
            Next
            g.ResetClip()
        End Sub
    End Class

    Public Class Axis
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property Interval As Double
        Public Property IntervalAutoMode As IntervalAutoMode
        Public Property IntervalType As DateTimeIntervalType
        Public Property Crossing As Double
        Public Property LineColor As Color = Color.Black
        Public Property LineWidth As Integer = 1
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MajorTickMark As New TickMark
        Public ReadOnly Property View As New AxisView
        Public ReadOnly Property ScrollBar As New AxisScrollBar

        ' The range in use, set by ChartArea.ReCalc.
        Friend ViewMinimum As Double
        Friend ViewMaximum As Double

        ' Minimum and Maximum where set; else the lowest and highest of values (0 to 1 without any).
        Friend Sub Calc(values As List(Of Double))
            ViewMinimum = If(Not Double.IsNaN(Minimum), Minimum, If(values.Count > 0, values.Min(), 0))
            ViewMaximum = If(Not Double.IsNaN(Maximum), Maximum, If(values.Count > 0, values.Max(), 1))
            If ViewMaximum <= ViewMinimum Then ViewMaximum = ViewMinimum + 1
        End Sub
    End Class

    Public Class LabelStyle
        Public Property Enabled As Boolean = True
        Public Property Format As String
        Public Property Font As Font
        Public Property FontColor As Color = Color.Black
        Public Property FontAngle As Integer
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property Interval As Double
        Public Property LineColor As Color
        Public Property LineStyle As ChartDashStyle
        Public Property LineWidth As Integer
    End Class

    Public Class TickMark
        Public Property Enabled As Boolean = True
        Public Property LineColor As Color
    End Class

    Public Class AxisView
        Public Property Zoomable As Boolean
    End Class

    Public Class AxisScrollBar
        Public Property Enabled As Boolean
        Public Property PositionInside As Boolean
        Public Property Size As Integer
        Public Property Buttons As ScrollBarButtonStyle
        Public Property BackColor As Color
        Public Property ButtonColor As Color
        Public Property LineColor As Color
    End Class

    Public Class ChartCursor
        Public Property AutoScroll As Boolean
    End Class

    ' Where the plot lies in its chart area: worked out when Auto, else X, Y, Width and Height in percent.
    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single
    End Class

End Namespace
