' Stand-in for System.Windows.Forms.DataVisualization.Charting, whose Mono build is not
' implemented (Chart.BeginInit throws). Compiled into the program only off Windows; it holds the
' values the program sets, draws each series as a line inside the axis ranges, raises PostPaint,
' saves the drawn chart as an image and prints it.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum AxisEnabled
        Auto
        [True]
        [False]
    End Enum

    Public Enum AxisName
        X
        Y
        X2
        Y2
    End Enum

    Public Enum SeriesChartType
        Point
        FastLine
        Line
    End Enum

    Public Enum ChartImageFormat
        Jpeg
        Png
        Bmp
    End Enum

    Public Enum DateTimeIntervalType
        Auto
        Number
    End Enum

    Public Enum IntervalAutoMode
        FixedCount
        VariableCount
    End Enum

    Public Enum TextOrientation
        Auto
        Horizontal
        Rotated90
        Rotated270
        Stacked
    End Enum

    Public Enum LightStyle
        None
        Simplistic
        Realistic
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Dash
        DashDot
        DashDotDot
        Dot
        Solid
    End Enum

    Public Enum BorderSkinStyle
        None
        Emboss
    End Enum

    <Flags()> Public Enum AreaAlignmentOrientations
        None = 0
        Vertical = 1
        Horizontal = 2
        All = 3
    End Enum

    <Flags()> Public Enum AreaAlignmentStyles
        None = 0
        Position = 1
        PlotPosition = 2
        AxesView = 4
        Cursor = 8
        All = 15
    End Enum

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property Interval As Double
        Public Property IntervalOffset As Double
        Public Property IntervalType As DateTimeIntervalType
        Public Property IntervalOffsetType As DateTimeIntervalType
        Public Property LineColor As Color = Color.Black
    End Class

    Public Class TickMark
        Inherits Grid
    End Class

    Public Class LabelStyle
        Public Property Enabled As Boolean = True
        Public Property ForeColor As Color = Color.Black
        Public Property Interval As Double
    End Class

    Public Class AxisScaleView
        Public Property MinSizeType As DateTimeIntervalType
        Public Property Position As Double
    End Class

    Public Class Axis
        Public Property Enabled As AxisEnabled = AxisEnabled.Auto
        Public Property Maximum As Double = Double.NaN
        Public Property Minimum As Double = Double.NaN
        Public Property IsReversed As Boolean
        Public Property Title As String = ""
        Public Property TitleFont As Font = Control.DefaultFont
        Public Property TitleAlignment As StringAlignment = StringAlignment.Center
        Public Property TextOrientation As TextOrientation
        Public Property IntervalAutoMode As IntervalAutoMode
        Public Property IntervalType As DateTimeIntervalType
        Public Property IntervalOffsetType As DateTimeIntervalType
        Public Property LineColor As Color = Color.Black
        Public Property LineWidth As Integer = 1
        Public Property LabelStyle As New LabelStyle
        Public Property MajorGrid As New Grid
        Public Property MinorGrid As New Grid With {.Enabled = False}
        Public Property MajorTickMark As New TickMark
        Public Property ScaleView As New AxisScaleView
    End Class

    Public Class ChartArea3DStyle
        Public Property Enable3D As Boolean
        Public Property IsRightAngleAxes As Boolean = True
        Public Property LightStyle As LightStyle
        Public Property Perspective As Integer
        Public Property PointGapDepth As Integer
    End Class

    ''' <summary>A rectangle in percent of its container.</summary>
    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single = 100
        Public Property Height As Single = 100
    End Class

    Public Class Cursor
        Public Property IsUserEnabled As Boolean
        Public Property LineDashStyle As ChartDashStyle
        Public Property Position As Double = Double.NaN
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
        Public Property AxisX As New Axis
        Public Property AxisY As New Axis
        Public Property AxisX2 As New Axis
        Public Property AxisY2 As New Axis
        Public Property Area3DStyle As New ChartArea3DStyle
        Public Property BackColor As Color = Color.White
        Public Property BackSecondaryColor As Color
        Public Property BorderDashStyle As ChartDashStyle
        Public Property CursorX As New Cursor
        Public Property InnerPlotPosition As New ElementPosition
        Public Property Position As New ElementPosition
        Public Property AlignmentOrientation As AreaAlignmentOrientations
        Public Property AlignmentStyle As AreaAlignmentStyles
    End Class

    Public Class Legend
        Public Property Name As String = ""
        Public Property Enabled As Boolean = True
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    ''' <summary>A series' points; adding or clearing them redraws the chart that shows the series.</summary>
    Public Class DataPointCollection
        Inherits ObjectModel.Collection(Of DataPoint)
        Friend Chart As Chart

        Public Sub AddXY(ByVal xValue As Object, ByVal yValue As Object)
            Add(New DataPoint With {.XValue = CDbl(xValue), .YValues = New Double() {CDbl(yValue)}})
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As DataPoint)
            MyBase.InsertItem(index, item)
            Chart?.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Chart?.Invalidate()
        End Sub
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartType As SeriesChartType
        ''' <summary>
        ''' Series color defaults to black in this stub, whereas in the library an unset series
        ''' color takes the next palette color.
        ''' </summary>
        Public Property Color As Color = Color.Black
        Public Property BorderWidth As Integer = 1
        Public ReadOnly Property Points As New DataPointCollection

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub
    End Class

    ''' <summary>The chart's series; a series added here knows the chart that shows its points.</summary>
    Public Class SeriesCollection
        Inherits ObjectModel.Collection(Of Series)
        Private ReadOnly owner As Chart

        Friend Sub New(ByVal owner As Chart)
            Me.owner = owner
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Series)
            item.Points.Chart = owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class BorderSkin
        Public Property BorderColor As Color
        Public Property BorderWidth As Integer
        Public Property SkinStyle As BorderSkinStyle
    End Class

    ''' <summary>Maps axis values to the chart's percent coordinates and those to pixels.</summary>
    Public Class ChartGraphics
        Private ReadOnly owner As Chart
        Public ReadOnly Property Graphics As Graphics

        Friend Sub New(ByVal owner As Chart, ByVal graphics As Graphics)
            Me.owner = owner
            Me.Graphics = graphics
        End Sub

        Public Function GetPositionFromAxis(ByVal chartAreaName As String, ByVal axis As AxisName, ByVal axisValue As Double) As Double
            ' chartAreaName is ignored here, and X2 or Y2 use the primary axes' ranges, while the
            ' library maps through the named area and the given axis.
            If axis = AxisName.X OrElse axis = AxisName.X2 Then Return 100 * owner.PixelX(axisValue) / owner.Width
            Return 100 * owner.PixelY(axisValue) / owner.Height
        End Function

        Public Function GetAbsolutePoint(ByVal point As PointF) As PointF
            Return New PointF(point.X * owner.Width / 100, point.Y * owner.Height / 100)
        End Function
    End Class

    Public Class ChartPaintEventArgs
        Inherits EventArgs
        Public ReadOnly Property ChartGraphics As ChartGraphics

        Friend Sub New(ByVal chartGraphics As ChartGraphics)
            Me.ChartGraphics = chartGraphics
        End Sub
    End Class

    Public Class PrintingManager
        Private ReadOnly owner As Chart

        Friend Sub New(ByVal owner As Chart)
            Me.owner = owner
        End Sub

        ''' <summary>Prints the chart on the default printer, through a PrintDialog when asked.</summary>
        Public Sub Print(ByVal showPrintDialog As Boolean)
            Using document As New PrintDocument
                AddHandler document.PrintPage, Sub(sender, e)
                                                   Using picture As Bitmap = owner.Render()
                                                       Dim scale As Single = Math.Min(1, Math.Min(e.MarginBounds.Width / picture.Width, e.MarginBounds.Height / picture.Height))
                                                       e.Graphics.DrawImage(picture, e.MarginBounds.X, e.MarginBounds.Y, picture.Width * scale, picture.Height * scale)
                                                   End Using
                                               End Sub
                If showPrintDialog Then
                    Using dialog As New PrintDialog With {.Document = document}
                        If dialog.ShowDialog() <> DialogResult.OK Then Exit Sub
                    End Using
                End If
                document.Print()
            End Using
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New List(Of ChartArea)
        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property Legends As New List(Of Legend)
        Public ReadOnly Property BorderSkin As New BorderSkin
        Public ReadOnly Property Printing As PrintingManager
        Public Property BackImageTransparentColor As Color
        Public Property BackSecondaryColor As Color
        Public Property BorderlineColor As Color
        Public Property BorderlineWidth As Integer
        Public Property SuppressExceptions As Boolean

        Public Event PostPaint(ByVal sender As Object, ByVal e As ChartPaintEventArgs)

        Public Sub New()
            Printing = New PrintingManager(Me)
            Series = New SeriesCollection(Me)
            BackColor = Color.White
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Private ReadOnly Property Area As ChartArea
            Get
                If ChartAreas.Count = 0 Then ChartAreas.Add(New ChartArea)
                ' Only the first chart area is measured and drawn in this stub, while the library
                ' draws every area in ChartAreas.
                Return ChartAreas(0)
            End Get
        End Property

        ' The plot rectangle in pixels and the axis ranges of the drawing under way.
        Private plot As RectangleF
        Private xLow, xHigh, yLow, yHigh As Double

        Private Sub MeasurePlot(ByVal w As Integer, ByVal h As Integer)
            plot = PlotRectangle(w, h)
            Range(Area.AxisX, True, xLow, xHigh)
            Range(Area.AxisY, False, yLow, yHigh)
        End Sub

        Private Function PlotRectangle(ByVal w As Integer, ByVal h As Integer) As RectangleF
            Dim outer As New RectangleF(0, 0, w, h)
            If Not Area.Position.Auto Then
                outer = New RectangleF(Area.Position.X * w / 100, Area.Position.Y * h / 100, Area.Position.Width * w / 100, Area.Position.Height * h / 100)
            End If
            If Area.InnerPlotPosition.Auto Then Return outer
            Dim inner As ElementPosition = Area.InnerPlotPosition
            Return New RectangleF(outer.X + inner.X * outer.Width / 100, outer.Y + inner.Y * outer.Height / 100, inner.Width * outer.Width / 100, inner.Height * outer.Height / 100)
        End Function

        ''' <summary>The axis range as set, or the points' range where a bound is unset.</summary>
        Private Sub Range(ByVal ax As Axis, ByVal isX As Boolean, ByRef low As Double, ByRef high As Double)
            ' Where a bound is unset, this stub uses the exact extremes of all series' points,
            ' while the library rounds automatic bounds out to whole intervals.
            low = ax.Minimum
            high = ax.Maximum
            If Double.IsNaN(low) OrElse Double.IsNaN(high) Then
                Dim lo As Double = Double.MaxValue, hi As Double = Double.MinValue
                For Each s As Series In Series
                    For Each p As DataPoint In s.Points
                        Dim v As Double = If(isX, p.XValue, p.YValues(0))
                        lo = Math.Min(lo, v)
                        hi = Math.Max(hi, v)
                    Next
                Next
                If lo > hi Then lo = 0 : hi = 1
                If Double.IsNaN(low) Then low = lo
                If Double.IsNaN(high) Then high = hi
            End If
            If high <= low Then high = low + 1
        End Sub

        Friend Function PixelX(ByVal value As Double) As Single
            ' AxisX.IsReversed is ignored here, though the library honours it.
            Return CSng(plot.Left + (value - xLow) / (xHigh - xLow) * plot.Width)
        End Function

        Friend Function PixelY(ByVal value As Double) As Single
            Dim fraction As Double = (value - yLow) / (yHigh - yLow)
            If Area.AxisY.IsReversed Then Return CSng(plot.Top + fraction * plot.Height)
            Return CSng(plot.Bottom - fraction * plot.Height)
        End Function

        Private Sub Draw(ByVal g As Graphics, ByVal w As Integer, ByVal h As Integer)
            g.Clear(BackColor)
            MeasurePlot(w, h)
            Using back As New SolidBrush(Area.BackColor)
                g.FillRectangle(back, plot)
            End Using
            ' The grid here is always nine lines at tenths of the plot, drawn with
            ' AxisY.MinorGrid.LineColor. The library places major grid lines at the axis interval
            ' in each grid's own LineColor, and it also draws an enabled MinorGrid, which this
            ' stub ignores.
            If Area.AxisX.MajorGrid.Enabled OrElse Area.AxisY.MajorGrid.Enabled Then
                Using gridPen As New Pen(Area.AxisY.MinorGrid.LineColor)
                    For k As Integer = 1 To 9
                        If Area.AxisX.MajorGrid.Enabled Then g.DrawLine(gridPen, plot.Left + k * plot.Width / 10, plot.Top, plot.Left + k * plot.Width / 10, plot.Bottom)
                        If Area.AxisY.MajorGrid.Enabled Then g.DrawLine(gridPen, plot.Left, plot.Top + k * plot.Height / 10, plot.Right, plot.Top + k * plot.Height / 10)
                    Next
                End Using
            End If
            Dim state As Drawing2D.GraphicsState = g.Save()
            g.SetClip(plot)
            For Each s As Series In Series
                ' Every series is drawn as a line whatever its ChartType, so Point series show as
                ' joined lines here, while the library draws them as markers.
                If s.Points.Count < 2 Then Continue For
                Dim line(s.Points.Count - 1) As PointF
                For k As Integer = 0 To s.Points.Count - 1
                    line(k) = New PointF(PixelX(s.Points(k).XValue), PixelY(s.Points(k).YValues(0)))
                Next
                Using linePen As New Pen(s.Color, s.BorderWidth)
                    g.DrawLines(linePen, line)
                End Using
            Next
            g.Restore(state)
            ' No axis labels, tick marks, X title, legend, cursor line, border skin or 3D style
            ' are drawn in this stub, though the library draws each of these when set.
            If Area.AxisY.Title <> "" Then
                Using titleBrush As New SolidBrush(Area.AxisY.LabelStyle.ForeColor)
                    Dim titleState As Drawing2D.GraphicsState = g.Save()
                    g.TranslateTransform(2, plot.Top + plot.Height / 2)
                    g.RotateTransform(-90)
                    g.DrawString(Area.AxisY.Title, Area.AxisY.TitleFont, titleBrush, 0, 0, New StringFormat With {.Alignment = StringAlignment.Center})
                    g.Restore(titleState)
                End Using
            End If
            ' PostPaint is raised once per drawing, after everything else, while the library
            ' raises it for each chart element it paints.
            RaiseEvent PostPaint(Me, New ChartPaintEventArgs(New ChartGraphics(Me, g)))
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Draw(e.Graphics, Width, Height)
            MyBase.OnPaint(e)
        End Sub

        Friend Function Render() As Bitmap
            Dim picture As New Bitmap(Math.Max(Width, 1), Math.Max(Height, 1))
            Using g As Graphics = Graphics.FromImage(picture)
                Draw(g, picture.Width, picture.Height)
            End Using
            Return picture
        End Function

        Public Sub SaveImage(ByVal imageFileName As String, ByVal format As ChartImageFormat)
            Using picture As Bitmap = Render()
                Select Case format
                    Case ChartImageFormat.Jpeg
                        picture.Save(imageFileName, ImageFormat.Jpeg)
                    Case ChartImageFormat.Png
                        picture.Save(imageFileName, ImageFormat.Png)
                    Case Else
                        picture.Save(imageFileName, ImageFormat.Bmp)
                End Select
            End Using
        End Sub
    End Class
End Namespace
