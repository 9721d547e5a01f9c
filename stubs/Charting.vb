' Stand-in for the Windows Forms chart control (System.Windows.Forms.DataVisualization.Charting),
' whose Mono build throws NotImplementedException once a chart area or a series is added. It keeps
' what the program sets as plain properties and draws plainly: the plot frame, the axes with their
' grid, titles and labels, each enabled series as a polyline, the legend, the text annotations and
' the cursors. There is no zoom and no scrolling.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Globalization

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum ChartElementType
        [Nothing]
        DataPoint
    End Enum
    Public Enum ChartDashStyle
        NotSet
        Dash
        DashDot
        Dot
        Solid
    End Enum
    Public Enum AxisEnabled
        Auto
        [False]
    End Enum
    Public Enum TextOrientation
        Auto
        Rotated270
    End Enum
    Public Enum DateTimeIntervalType
        Auto
        Number
    End Enum
    Public Enum LegendTableStyle
        Auto
        Tall
    End Enum
    Public Enum SeriesChartType
        Line
        StepLine
    End Enum
    <Flags()> Public Enum AntiAliasingStyles
        Text = 1
        Graphics = 2
        All = 3
    End Enum
    Public Enum ChartImageWrapMode
        Unscaled
    End Enum
    <Flags()> Public Enum LabelAutoFitStyles
        IncreaseFont = 1
        DecreaseFont = 2
        WordWrap = 64
    End Enum
    Public Enum TickMarkStyle
        OutsideArea
        InsideArea
    End Enum
    Public Enum ChartValueType
        Auto
        [Double]
    End Enum

    Public Class ViewEventArgs
        Inherits EventArgs
    End Class

    Public Class HitTestResult
        Public ChartElementType As ChartElementType = ChartElementType.Nothing
        Public [Object] As Object
    End Class

    Public MustInherit Class ChartNamedElement
        Friend owner As Chart
        Public Property Name As String = ""

        ''' <summary>
        ''' Redraws the chart that holds the element, as the real control does when its data change.
        ''' </summary>
        Friend Sub changed()
            If owner IsNot Nothing Then owner.Invalidate()
        End Sub
    End Class

    ''' <summary>
    ''' A list of chart elements reached by index or by name.
    ''' </summary>
    Public Class NamedCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)
        Friend chart As Chart

        ''' <summary>
        ''' Inserts the item without checking its name, so two elements may share a name and a
        ''' lookup by name then gives the first one in the list. The real chart collections throw an
        ''' ArgumentException when an element with the same name is already present.
        ''' </summary>
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            item.owner = chart
            MyBase.InsertItem(index, item)
        End Sub
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As T
            Get
                For Each element As T In Me
                    If element.Name = name Then Return element
                Next
                Throw New ArgumentException("No chart element named " & name)
            End Get
        End Property
    End Class

    Public Class TitleCollection
        Inherits NamedCollection(Of Title)
        Public Overloads Function Add(ByVal name As String) As Title
            Dim t As New Title With {.Name = name}
            Add(t)
            Return t
        End Function
    End Class

    Public Class Title
        Inherits ChartNamedElement
        Public Property Text As String = ""
        Public Property Font As New Font(FontFamily.GenericSansSerif, 8)
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property Alignment As StringAlignment
        Public Property BorderColor As Color = Color.Empty
        Public Property DockedToChartArea As String = ""
        Public Property Enabled As Boolean = True
        Public Property Font As New Font(FontFamily.GenericSansSerif, 8)
        Public Property IsDockedInsideChartArea As Boolean = True
        Public Property IsTextAutoFit As Boolean = True
        Public Property TableStyle As LegendTableStyle
        Public Property TextWrapThreshold As Integer = 25
    End Class

    Public Class SmartLabelStyle
        Public Property Enabled As Boolean = True
    End Class

    Public Class Annotation
        Inherits ChartNamedElement
        Public Property X As Double
        Public Property Y As Double
        Public Property Width As Double
        Public Property Height As Double
        Public Property Visible As Boolean = True
        Public Property Alignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property AnchorAlignment As ContentAlignment = ContentAlignment.BottomCenter
        Public Property Font As New Font(FontFamily.GenericSansSerif, 8)
        Public Property SmartLabelStyle As New SmartLabelStyle
    End Class

    Public Class TextAnnotation
        Inherits Annotation
        Public Property Text As String = ""
        Public Property IsMultiline As Boolean
    End Class

    Public Class AnnotationGroup
        Inherits Annotation
        Public ReadOnly Property Annotations As New NamedCollection(Of Annotation)
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0}
        Public Property AxisLabel As String = ""
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
        Private ReadOnly series As Series

        Public Sub New(ByVal owner As Series)
            series = owner
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As DataPoint)
            MyBase.InsertItem(index, item)
            series.changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            series.changed()
        End Sub

        Public Function AddXY(ByVal xValue As Double, ByVal yValue As Double) As Integer
            Add(New DataPoint With {.XValue = xValue, .YValues = {yValue}})
            Return Count - 1
        End Function

        Public Sub DataBindXY(ByVal xValue As IEnumerable, ByVal yValue As IEnumerable)
            Clear()
            Dim ys As IEnumerator = yValue.GetEnumerator()
            For Each x As Object In xValue
                ys.MoveNext()
                AddXY(CDbl(x), CDbl(ys.Current))
            Next
        End Sub

        Public Function FindMaxByValue() As DataPoint
            Return findBy(1)
        End Function

        Public Function FindMinByValue() As DataPoint
            Return findBy(-1)
        End Function

        Private Function findBy(ByVal sign As Integer) As DataPoint
            Dim best As DataPoint = Nothing
            For Each p As DataPoint In Me
                If best Is Nothing OrElse sign * p.YValues(0) > sign * best.YValues(0) Then best = p
            Next
            Return best
        End Function
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Private ReadOnly customProps As New Dictionary(Of String, String)
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property BorderWidth As Integer = 1
        Public Property ChartArea As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Line
        ''' <summary>
        ''' Defaults to blue, so every series without a set colour draws in the same colour. In the
        ''' real control the default is Color.Empty, and the chart's palette gives each series its
        ''' own colour.
        ''' </summary>
        Public Property Color As Color = Color.Blue
        Public Property IsVisibleInLegend As Boolean = True
        Public Property Legend As String = ""
        Public Property LegendText As String = ""
        Public Property Enabled As Boolean = True
        Public Property SmartLabelStyle As New SmartLabelStyle
        Public Property XValueType As ChartValueType
        Public Property YValueType As ChartValueType
        Public ReadOnly Property Points As DataPointCollection

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub

        ''' <summary>
        ''' The custom properties as one string, "name=value, name=value".
        ''' </summary>
        Public Property CustomProperties As String
            Get
                Dim parts As New List(Of String)
                For Each kv As KeyValuePair(Of String, String) In customProps
                    parts.Add(kv.Key & "=" & kv.Value)
                Next
                Return String.Join(", ", parts)
            End Get
            Set(ByVal value As String)
                customProps.Clear()
                For Each part As String In value.Split(","c)
                    Dim kv() As String = part.Split("="c)
                    If kv.Length = 2 Then customProps(kv(0).Trim()) = kv(1).Trim()
                Next
            End Set
        End Property

        Public Sub SetCustomProperty(ByVal name As String, ByVal propertyValue As String)
            customProps(name) = propertyValue
        End Sub

        Public Function GetCustomProperty(ByVal name As String) As String
            If customProps.ContainsKey(name) Then Return customProps(name)
            Return Nothing
        End Function
    End Class

    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property Interval As Double = Double.NaN
        Public Property IntervalType As DateTimeIntervalType
        Public Property IntervalOffsetType As DateTimeIntervalType
        Public Property LineColor As Color = Color.Black
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    Public Class TickMark
        Inherits Grid
        Public Property TickMarkStyle As TickMarkStyle = TickMarkStyle.OutsideArea
    End Class

    Public Class LabelStyle
        Public Property Font As New Font(FontFamily.GenericSansSerif, 8)
        Public Property Format As String = ""
    End Class

    Public Class AxisScrollBar
        Public Property Enabled As Boolean = True
        Public Property IsPositionedInside As Boolean = True
    End Class

    ''' <summary>
    ''' No zoom in the stand-in: the view is always the whole axis.
    ''' </summary>
    Public Class AxisScaleView
        Private ReadOnly axis As Axis
        Public Sub New(ByVal owner As Axis)
            axis = owner
        End Sub
        Public Property Zoomable As Boolean = True
        Public ReadOnly Property IsZoomed As Boolean
            Get
                Return False
            End Get
        End Property
        ''' <summary>
        ''' The body is empty, so nothing is restored and the view stays the whole axis. On the real
        ''' control, ZoomReset goes back through the stored zoom views.
        ''' </summary>
        Public Sub ZoomReset(ByVal numberOfViews As Integer)
        End Sub
        Public ReadOnly Property ViewMinimum As Double
            Get
                Return axis.Minimum
            End Get
        End Property
        Public ReadOnly Property ViewMaximum As Double
            Get
                Return axis.Maximum
            End Get
        End Property
        Public ReadOnly Property Size As Double
            Get
                Return axis.Maximum - axis.Minimum
            End Get
        End Property
    End Class

    Public Class CustomLabel
        Public FromPosition, ToPosition As Double
        Public Text As String
    End Class

    Public Class CustomLabelsCollection
        Inherits Collection(Of CustomLabel)
        Public Overloads Function Add(ByVal fromPosition As Double, ByVal toPosition As Double, ByVal text As String) As CustomLabel
            Dim label As New CustomLabel With {.FromPosition = fromPosition, .ToPosition = toPosition, .Text = text}
            Add(label)
            Return label
        End Function
    End Class

    Public Class Axis
        Friend area As ChartArea
        Friend vertical As Boolean
        ''' <summary>
        ''' No drawing code in this stub reads this property, so an axis set to AxisEnabled.False
        ''' still gets its grid lines and labels. The real control hides that axis.
        ''' </summary>
        Public Property Enabled As AxisEnabled
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property Interval As Double = Double.NaN
        Public Property IntervalOffset As Double
        Public Property IntervalType As DateTimeIntervalType
        Public Property IntervalOffsetType As DateTimeIntervalType
        Public Property IsLogarithmic As Boolean
        Public Property IsLabelAutoFit As Boolean = True
        ''' <summary>
        ''' This stub stores the value but never uses it. axesReady sets an unset range from the
        ''' data alone, so a Y range of 5 to 9 stays 5 to 9. The real control, with this property
        ''' true, stretches the automatic Y range down to zero.
        ''' </summary>
        Public Property IsStartedFromZero As Boolean = True
        Public Property LabelAutoFitMaxFontSize As Integer = 10
        Public Property LabelAutoFitMinFontSize As Integer = 6
        Public Property LabelAutoFitStyle As LabelAutoFitStyles
        Public Property TextOrientation As TextOrientation
        Public Property Title As String = ""
        Public Property TitleFont As New Font(FontFamily.GenericSansSerif, 8)
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MinorGrid As New Grid With {.Enabled = False}
        Public ReadOnly Property MajorTickMark As New TickMark
        Public ReadOnly Property ScrollBar As New AxisScrollBar
        Public ReadOnly Property CustomLabels As New CustomLabelsCollection
        Public ReadOnly Property ScaleView As AxisScaleView

        Public Sub New(ByVal owner As ChartArea, ByVal isVertical As Boolean)
            area = owner
            vertical = isVertical
            ScaleView = New AxisScaleView(Me)
        End Sub

        ''' <summary>
        ''' Axis position units: the value itself, or its log10 on a logarithmic axis.
        ''' </summary>
        Friend Function toPosition(ByVal value As Double) As Double
            If IsLogarithmic Then Return Math.Log10(value)
            Return value
        End Function

        Friend ReadOnly Property lowPosition As Double
            Get
                Return toPosition(Minimum)
            End Get
        End Property

        Friend ReadOnly Property highPosition As Double
            Get
                Return toPosition(Maximum)
            End Get
        End Property

        ''' <summary>
        ''' Pixel coordinate of an axis position inside the plot rectangle.
        ''' </summary>
        Friend Function positionToPixel(ByVal position As Double) As Single
            Dim plot As RectangleF = area.plotRect
            Dim t As Double = (position - lowPosition) / (highPosition - lowPosition)
            If vertical Then Return CSng(plot.Bottom - t * plot.Height)
            Return CSng(plot.Left + t * plot.Width)
        End Function

        Public Function PixelPositionToValue(ByVal position As Double) As Double
            If area.owner IsNot Nothing Then area.owner.layoutAreas(area.owner.ClientSize)
            Dim plot As RectangleF = area.plotRect
            Dim t As Double
            If vertical Then t = (plot.Bottom - position) / plot.Height Else t = (position - plot.Left) / plot.Width
            Return lowPosition + t * (highPosition - lowPosition)
        End Function

        ''' <summary>
        ''' Grid interval in position units: the set Interval, one decade on a logarithmic axis, or
        ''' about a fifth of the range.
        ''' </summary>
        Friend Function gridInterval() As Double
            If Interval > 0 Then Return Interval
            If IsLogarithmic Then Return 1
            Dim range As Double = highPosition - lowPosition
            If Not range > 0 Then Return 1
            Return 10 ^ Math.Floor(Math.Log10(range / 5))
        End Function

        Friend Function label(ByVal position As Double) As String
            Dim value As Double = position
            If IsLogarithmic Then value = 10 ^ position
            Return Math.Round(value, 9).ToString(LabelStyle.Format, CultureInfo.CurrentCulture)
        End Function
    End Class

    Public Class Cursor
        Private ReadOnly area As ChartArea
        Public Sub New(ByVal owner As ChartArea)
            area = owner
        End Sub
        Public Property AutoScroll As Boolean = True
        Public Property Interval As Double = 1
        Public Property IntervalType As DateTimeIntervalType
        Public Property IsUserEnabled As Boolean
        Public Property IsUserSelectionEnabled As Boolean
        Public Property Position As Double = Double.NaN
        Public Sub SetCursorPosition(ByVal newPosition As Double)
            Position = newPosition
            area.changed()
        End Sub
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Friend areaRect, plotRect As RectangleF
        Public Property BackImageWrapMode As ChartImageWrapMode
        Public Property BorderDashStyle As ChartDashStyle
        Public ReadOnly Property Position As New ElementPosition
        Public ReadOnly Property InnerPlotPosition As New ElementPosition
        Public ReadOnly Property CursorX As Cursor
        Public ReadOnly Property CursorY As Cursor
        Public ReadOnly Property AxisX As Axis
        Public ReadOnly Property AxisY As Axis
        Public ReadOnly Property AxisX2 As Axis
        Public ReadOnly Property AxisY2 As Axis

        Public Sub New()
            CursorX = New Cursor(Me)
            CursorY = New Cursor(Me)
            AxisX = New Axis(Me, False)
            AxisY = New Axis(Me, True)
            AxisX2 = New Axis(Me, False)
            AxisY2 = New Axis(Me, True)
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New NamedCollection(Of ChartArea)
        Public ReadOnly Property Series As New NamedCollection(Of Series)
        Public ReadOnly Property Legends As New NamedCollection(Of Legend)
        Public ReadOnly Property Titles As New TitleCollection
        Public ReadOnly Property Annotations As New NamedCollection(Of Annotation)
        Public Property AntiAliasing As AntiAliasingStyles = AntiAliasingStyles.All
        Public Property BackImageWrapMode As ChartImageWrapMode
        Public Property BorderlineColor As Color = Color.Empty
        Public Property BorderlineWidth As Integer = 1
        Public Property IsSoftShadows As Boolean = True
        Public Property SuppressExceptions As Boolean

        ''' <summary>
        ''' This stub never raises this event, because it has no zooming or scrolling. The real
        ''' control raises it after the user changes an axis view.
        ''' </summary>
        Public Event AxisViewChanged As EventHandler(Of ViewEventArgs)
        Public Event CursorPositionChanged As EventHandler

        Public Sub New()
            ChartAreas.chart = Me
            Series.chart = Me
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing here, so a property set during designer setup takes
        ''' effect at once. The real control suspends its updates until EndInit is called.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Sub UpdateCursor()
            Invalidate()
        End Sub

        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            draw(e.Graphics, ClientSize)
        End Sub

        Public Sub SaveImage(ByVal imageStream As IO.Stream, ByVal format As ImageFormat)
            Using bmp As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(BackColor)
                    draw(g, bmp.Size)
                End Using
                bmp.Save(imageStream, format)
            End Using
        End Sub

        ''' <summary>
        ''' The data point nearest to the pixel within 6 pixels, over the enabled series.
        ''' </summary>
        Public Function HitTest(ByVal x As Integer, ByVal y As Integer) As HitTestResult
            ' Only data points are found here. A click on a point's series within 6 pixels gives
            ' DataPoint, and anything else gives Nothing. The real HitTest also reports other
            ' chart elements under the pixel, such as axes, gridlines, legend items and the
            ' plotting area.
            Dim result As New HitTestResult
            layoutAreas(ClientSize)
            Dim best As Double = 6
            For Each s As Series In Series
                Dim area As ChartArea = areaOf(s)
                If Not s.Enabled Or area Is Nothing Then Continue For
                If Not axesReady(area) Then Continue For
                For Each p As DataPoint In s.Points
                    Dim px As Single = area.AxisX.positionToPixel(area.AxisX.toPosition(p.XValue))
                    Dim py As Single = area.AxisY.positionToPixel(area.AxisY.toPosition(p.YValues(0)))
                    Dim d As Double = Math.Sqrt((px - x) ^ 2 + (py - y) ^ 2)
                    If d <= best Then
                        best = d
                        result.ChartElementType = ChartElementType.DataPoint
                        result.Object = p
                    End If
                Next
            Next
            Return result
        End Function

        ''' <summary>
        ''' A left click in the plot area moves a user-enabled X cursor there, as a user's click
        ''' does on the real control.
        ''' </summary>
        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Button <> MouseButtons.Left Or ChartAreas.Count = 0 Then Return
            Dim area As ChartArea = ChartAreas(0)
            layoutAreas(ClientSize)
            If Not area.CursorX.IsUserEnabled Or Not axesReady(area) Then Return
            If Not area.plotRect.Contains(e.X, e.Y) Then Return
            Dim position As Double = area.AxisX.PixelPositionToValue(e.X)
            If area.CursorX.Interval > 0 Then position = Math.Round(position / area.CursorX.Interval) * area.CursorX.Interval
            area.CursorX.SetCursorPosition(position)
            Invalidate()
            RaiseEvent CursorPositionChanged(Me, EventArgs.Empty)
        End Sub

        Private Function areaOf(ByVal s As Series) As ChartArea
            For Each area As ChartArea In ChartAreas
                If area.Name = s.ChartArea Then Return area
            Next
            If ChartAreas.Count > 0 Then Return ChartAreas(0)
            Return Nothing
        End Function

        ''' <summary>
        ''' Fills in an axis range that was not set from the data, and tells whether both axes
        ''' can be drawn.
        ''' </summary>
        Private Function axesReady(ByVal area As ChartArea) As Boolean
            For Each axis As Axis In {area.AxisX, area.AxisY}
                If Double.IsNaN(axis.Minimum) Or Double.IsNaN(axis.Maximum) Then
                    Dim low As Double = Double.MaxValue, high As Double = Double.MinValue
                    For Each s As Series In Series
                        If areaOf(s) IsNot area Or Not s.Enabled Then Continue For
                        For Each p As DataPoint In s.Points
                            Dim v As Double = If(axis.vertical, p.YValues(0), p.XValue)
                            low = Math.Min(low, v)
                            high = Math.Max(high, v)
                        Next
                    Next
                    If high < low Then low = 0 : high = 1
                    If high = low Then high = low + 1
                    ' Once an automatic limit has been worked out, it is written into Minimum or
                    ' Maximum and stays there. Points added later do not widen the range unless
                    ' the program resets the limit to NaN. The real control keeps an unset limit
                    ' automatic and recomputes it on each redraw. With no points at all, the range
                    ' falls back to 0 to 1. When every value is equal, for example all equal to 3,
                    ' the range becomes 3 to 4.
                    If Double.IsNaN(axis.Minimum) Then axis.Minimum = low
                    If Double.IsNaN(axis.Maximum) Then axis.Maximum = high
                End If
                If Not axis.highPosition > axis.lowPosition Then Return False
            Next
            Return True
        End Function

        Private Function makePen(ByVal color As Color, ByVal width As Single, ByVal style As ChartDashStyle) As Pen
            Dim p As New Pen(color, width)
            Select Case style
                Case ChartDashStyle.Dash : p.DashStyle = DashStyle.Dash
                Case ChartDashStyle.DashDot : p.DashStyle = DashStyle.DashDot
                Case ChartDashStyle.Dot : p.DashStyle = DashStyle.Dot
            End Select
            Return p
        End Function

        Private Shared Function percentRect(ByVal outer As RectangleF, ByVal pos As ElementPosition, ByVal auto As RectangleF) As RectangleF
            Dim p As RectangleF = auto
            If Not pos.Auto Then p = New RectangleF(pos.X, pos.Y, pos.Width, pos.Height)
            Return New RectangleF(outer.X + outer.Width * p.X / 100, outer.Y + outer.Height * p.Y / 100,
                                  outer.Width * p.Width / 100, outer.Height * p.Height / 100)
        End Function

        ''' <summary>
        ''' Places each chart area and its plot rectangle in a chart of this size.
        ''' </summary>
        Friend Sub layoutAreas(ByVal size As Size)
            Dim whole As New RectangleF(0, 0, size.Width, size.Height)
            For Each area As ChartArea In ChartAreas
                area.areaRect = percentRect(whole, area.Position, New RectangleF(0, 0, 100, 100))
                area.plotRect = percentRect(area.areaRect, area.InnerPlotPosition, New RectangleF(12, 8, 84, 80))
            Next
        End Sub

        Private Sub draw(ByVal g As Graphics, ByVal size As Size)
            Dim whole As New RectangleF(0, 0, size.Width, size.Height)
            layoutAreas(size)
            Dim textBrush As Brush = Brushes.Black
            If (AntiAliasing And AntiAliasingStyles.Graphics) <> 0 Then g.SmoothingMode = SmoothingMode.AntiAlias
            ' Only the first title is drawn, centred along the top edge of the chart. The real
            ' control draws every title in the Titles collection.
            If Titles.Count > 0 Then
                g.DrawString(Titles(0).Text, Titles(0).Font, textBrush, New RectangleF(0, 2, size.Width, Titles(0).Font.Height + 4), New StringFormat With {.Alignment = StringAlignment.Center})
            End If
            For Each area As ChartArea In ChartAreas
                If area.plotRect.Width < 2 Or area.plotRect.Height < 2 Then Continue For
                If axesReady(area) Then drawArea(g, area, area.areaRect)
                g.DrawRectangle(Pens.Black, area.plotRect.X, area.plotRect.Y, area.plotRect.Width, area.plotRect.Height)
                drawLegend(g, area, area.areaRect, whole)
            Next
            For Each a As Annotation In Annotations
                drawAnnotation(g, a, whole)
            Next
        End Sub

        Private Sub drawArea(ByVal g As Graphics, ByVal area As ChartArea, ByVal areaRect As RectangleF)
            Dim plot As RectangleF = area.plotRect
            Dim labelFont As Font = area.AxisX.LabelStyle.Font
            ' Grid lines and labels
            For Each axis As Axis In {area.AxisX, area.AxisY}
                Dim step1 As Double = axis.gridInterval()
                Dim first As Double = axis.lowPosition + axis.IntervalOffset
                If axis.IsLogarithmic Or axis.IntervalOffset = 0 Then first = Math.Ceiling(axis.lowPosition / step1 - 0.000001) * step1
                If axis.MinorGrid.Enabled And axis.IsLogarithmic Then
                    For decade As Double = Math.Floor(axis.lowPosition) To axis.highPosition
                        For k As Integer = 2 To 9
                            drawGridLine(g, axis, decade + Math.Log10(k), axis.MinorGrid)
                        Next
                    Next
                End If
                Dim labelled As Boolean = axisLabels(g, area, axis)
                Dim position As Double = first
                Do While position <= axis.highPosition + step1 * 0.000001 And step1 > 0
                    If axis.MajorGrid.Enabled Then drawGridLine(g, axis, position, axis.MajorGrid)
                    If Not labelled Then drawAxisLabel(g, axis, position, axis.label(position))
                    position += step1
                Loop
            Next
            ' Axis titles
            Using f As New StringFormat With {.Alignment = StringAlignment.Center}
                g.DrawString(area.AxisX.Title, area.AxisX.TitleFont, Brushes.Black, New RectangleF(plot.X, plot.Bottom + labelFont.Height + 4, plot.Width, area.AxisX.TitleFont.Height + 2), f)
                Dim state As GraphicsState = g.Save()
                g.TranslateTransform(areaRect.X + 2, plot.Y + plot.Height / 2)
                g.RotateTransform(-90)
                g.DrawString(area.AxisY.Title, area.AxisY.TitleFont, Brushes.Black, New RectangleF(-plot.Height / 2, 0, plot.Height, area.AxisY.TitleFont.Height + 2), f)
                g.Restore(state)
            End Using
            ' Series
            Dim clip As Region = g.Clip
            g.SetClip(plot)
            For Each s As Series In Series
                If areaOf(s) IsNot area Or Not s.Enabled Or s.BorderWidth <= 0 Or s.Points.Count < 2 Then Continue For
                Dim pts As New List(Of PointF)
                For Each p As DataPoint In s.Points
                    Dim x As Single = area.AxisX.positionToPixel(area.AxisX.toPosition(p.XValue))
                    Dim y As Single = area.AxisY.positionToPixel(area.AxisY.toPosition(p.YValues(0)))
                    If Single.IsNaN(x) Or Single.IsNaN(y) Or Single.IsInfinity(x) Or Single.IsInfinity(y) Then Continue For
                    y = Math.Max(-10000, Math.Min(10000, y))
                    If s.ChartType = SeriesChartType.StepLine And pts.Count > 0 Then pts.Add(New PointF(x, pts(pts.Count - 1).Y))
                    pts.Add(New PointF(x, y))
                Next
                If pts.Count > 1 Then
                    Using p As Pen = makePen(s.Color, s.BorderWidth, s.BorderDashStyle)
                        g.DrawLines(p, pts.ToArray())
                    End Using
                End If
            Next
            ' Cursors
            If Not Double.IsNaN(area.CursorX.Position) Then
                Dim x As Single = area.AxisX.positionToPixel(area.CursorX.Position)
                g.DrawLine(Pens.Red, x, plot.Top, x, plot.Bottom)
            End If
            If Not Double.IsNaN(area.CursorY.Position) Then
                Dim y As Single = area.AxisY.positionToPixel(area.AxisY.toPosition(area.CursorY.Position))
                g.DrawLine(Pens.Red, plot.Left, y, plot.Right, y)
            End If
            g.Clip = clip
        End Sub

        Private Sub drawGridLine(ByVal g As Graphics, ByVal axis As Axis, ByVal position As Double, ByVal grid As Grid)
            If position < axis.lowPosition Or position > axis.highPosition Then Return
            Dim plot As RectangleF = axis.area.plotRect
            Dim c As Single = axis.positionToPixel(position)
            Using p As Pen = makePen(grid.LineColor, 1, grid.LineDashStyle)
                If axis.vertical Then g.DrawLine(p, plot.Left, c, plot.Right, c) Else g.DrawLine(p, c, plot.Top, c, plot.Bottom)
            End Using
        End Sub

        Private Sub drawAxisLabel(ByVal g As Graphics, ByVal axis As Axis, ByVal position As Double, ByVal text As String)
            If position < axis.lowPosition - 0.000001 Or position > axis.highPosition + 0.000001 Then Return
            Dim plot As RectangleF = axis.area.plotRect
            Dim labelFont As Font = axis.LabelStyle.Font
            Dim c As Single = axis.positionToPixel(position)
            Dim sz As SizeF = g.MeasureString(text, labelFont)
            If axis.vertical Then
                g.DrawString(text, labelFont, Brushes.Black, plot.Left - sz.Width - 2, c - sz.Height / 2)
            Else
                g.DrawString(text, labelFont, Brushes.Black, c - sz.Width / 2, plot.Bottom + 2)
            End If
        End Sub

        ''' <summary>
        ''' Custom labels, or the axis labels of the points of the area's series, take the place
        ''' of the numbers.
        ''' </summary>
        Private Function axisLabels(ByVal g As Graphics, ByVal area As ChartArea, ByVal axis As Axis) As Boolean
            Dim found As Boolean = False
            For Each label As CustomLabel In axis.CustomLabels
                drawAxisLabel(g, axis, (label.FromPosition + label.ToPosition) / 2, label.Text)
                found = True
            Next
            If axis.vertical Or found Then Return found
            For Each s As Series In Series
                If areaOf(s) IsNot area Or Not s.Enabled Then Continue For
                For Each p As DataPoint In s.Points
                    If p.AxisLabel <> "" Then
                        drawAxisLabel(g, axis, axis.toPosition(p.XValue), p.AxisLabel)
                        found = True
                    End If
                Next
            Next
            Return found
        End Function

        Private Sub drawLegend(ByVal g As Graphics, ByVal area As ChartArea, ByVal areaRect As RectangleF, ByVal whole As RectangleF)
            For Each legend As Legend In Legends
                If Not legend.Enabled Then Continue For
                Dim shown As New List(Of Series)
                For Each s As Series In Series
                    If s.IsVisibleInLegend And s.Points.Count > 0 And (s.Legend = "" Or s.Legend = legend.Name) Then shown.Add(s)
                Next
                Dim y As Single = area.plotRect.Top
                If legend.Alignment = StringAlignment.Center Then y = area.plotRect.Top + (area.plotRect.Height - shown.Count * (legend.Font.Height + 2)) / 2
                Dim x As Single = areaRect.Right + 4
                If x > whole.Right - 40 Then x = area.plotRect.Right - 100
                For Each s As Series In shown
                    Dim text As String = If(s.LegendText <> "", s.LegendText, s.Name)
                    Using p As Pen = makePen(s.Color, Math.Max(1, s.BorderWidth), s.BorderDashStyle)
                        g.DrawLine(p, x, y + legend.Font.Height \ 2, x + 20, y + legend.Font.Height \ 2)
                    End Using
                    g.DrawString(text, legend.Font, Brushes.Black, x + 24, y)
                    y += legend.Font.Height + 2
                Next
            Next
        End Sub

        Private Sub drawAnnotation(ByVal g As Graphics, ByVal a As Annotation, ByVal outer As RectangleF)
            If Not a.Visible Then Return
            Dim r As New RectangleF(outer.X + outer.Width * CSng(a.X) / 100, outer.Y + outer.Height * CSng(a.Y) / 100,
                                    outer.Width * CSng(a.Width) / 100, outer.Height * CSng(a.Height) / 100)
            If TypeOf a Is AnnotationGroup Then
                For Each child As Annotation In DirectCast(a, AnnotationGroup).Annotations
                    drawAnnotation(g, child, r)
                Next
            ElseIf TypeOf a Is TextAnnotation Then
                g.DrawString(DirectCast(a, TextAnnotation).Text, a.Font, Brushes.Black, r)
            End If
        End Sub

    End Class

End Namespace
