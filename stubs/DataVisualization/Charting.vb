' Plain stand-in for System.Windows.Forms.DataVisualization.Charting, the chart library that exists
' only on Windows, written for PulseView from the calls the program makes. Every property keeps what
' is set. It draws only the back colours, the series of the first chart area as lines, points or
' columns, the axis lines with their end values and titles, and the text annotations.
Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Private ReadOnly _areas As New Collection(Of ChartArea)
        Private ReadOnly _series As New Collection(Of Series)
        Private ReadOnly _annotations As New Collection(Of TextAnnotation)

        Public ReadOnly Property Legends As New Collection(Of Legend)
        Public Property BackGradientStyle As GradientStyle
        Public Property BorderlineWidth As Integer = 1

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        ' The program changes areas, series and annotations through these three properties, so
        ' reading one marks the chart for repainting.
        Public ReadOnly Property ChartAreas As Collection(Of ChartArea)
            Get
                Invalidate()
                Return _areas
            End Get
        End Property

        Public ReadOnly Property Series As Collection(Of Series)
            Get
                Invalidate()
                Return _series
            End Get
        End Property

        Public ReadOnly Property Annotations As Collection(Of TextAnnotation)
            Get
                Invalidate()
                Return _annotations
            End Get
        End Property

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Draw(e.Graphics, ClientSize.Width, ClientSize.Height)
            MyBase.OnPaint(e)
        End Sub

        Public Sub SaveImage(imageFileName As String, format As ChartImageFormat)
            Using b As New Bitmap(Math.Max(1, Width), Math.Max(1, Height)), g = Graphics.FromImage(b)
                Draw(g, b.Width, b.Height)
                Select Case format
                    Case ChartImageFormat.Bmp : b.Save(imageFileName, ImageFormat.Bmp)
                    Case ChartImageFormat.Jpeg : b.Save(imageFileName, ImageFormat.Jpeg)
                    Case ChartImageFormat.Gif : b.Save(imageFileName, ImageFormat.Gif)
                    Case ChartImageFormat.Tiff : b.Save(imageFileName, ImageFormat.Tiff)
                    Case Else : b.Save(imageFileName, ImageFormat.Png) ' Png, and Emf, which Mono cannot write
                End Select
            End Using
        End Sub

        ''' <summary>
        ''' Finds only data points within 5 pixels and inside the plot, taking the nearest one. The
        ''' real Chart also reports axes, legends, titles and the plot area through many more
        ''' ChartElementType members, but here any other spot gives ChartElementType Nothing and
        ''' PointIndex -1.
        ''' </summary>
        Public Function HitTest(x As Integer, y As Integer) As HitTestResult
            Dim r As New HitTestResult
            If _areas.Count = 0 Then Return r
            Dim sx As Span = Nothing, sy As Span = Nothing
            Scales(ClientSize.Width, ClientSize.Height, sx, sy)
            Dim plot = RectangleF.FromLTRB(sx.P0, sy.P1, sx.P1, sy.P0)
            Dim best As Double = 5
            For Each s In _series
                Dim p = Positions(s, sx, sy)
                For i = 0 To p.Length - 1
                    Dim d = Math.Sqrt((p(i).X - x) ^ 2 + (p(i).Y - y) ^ 2)
                    If d <= best AndAlso plot.Contains(p(i)) Then
                        best = d
                        r.ChartElementType = ChartElementType.DataPoint
                        r.Series = s
                        r.PointIndex = i
                    End If
                Next
            Next
            Return r
        End Function

        ' One drawn axis: its ends in plotted units (log10 when logarithmic) and in pixels.
        Private Class Span
            Public Axis As Axis
            Public Lo, Hi As Double
            Public P0, P1 As Single

            Public Function Map(v As Double) As Single
                If Axis.IsLogarithmic Then v = If(v > 0, Math.Log10(v), Double.NaN)
                Dim t = (v - Lo) / (Hi - Lo)
                If Axis.IsReversed Then t = 1 - t
                Return CSng(P0 + t * (P1 - P0))
            End Function

            Public Function EndText(atP1 As Boolean) As String
                Dim v = If(atP1 Xor Axis.IsReversed, Hi, Lo)
                If Axis.IsLogarithmic Then v = 10 ^ v
                Return v.ToString(If(Axis.LabelStyle.Format = "", "G5", Axis.LabelStyle.Format))
            End Function
        End Class

        Private Shared Function XOf(s As Series, i As Integer) As Double
            Return If(s.IsXValueIndexed, i + 1, s.Points.X(i))
        End Function

        Private Shared Function MakeSpan(ax As Axis, values As List(Of Double), p0 As Single, p1 As Single) As Span
            ' The range is the exact minimum and maximum of the data, without the rounding to
            ' whole intervals that the real Chart's automatic scale does. If no value can be
            ' drawn, the range falls back to 0 to 1.
            Dim lo = Double.MaxValue, hi = Double.MinValue
            For Each v In values
                ' On a logarithmic axis, values of zero or below are left out of the range here
                ' and are not drawn. The real Chart throws when a logarithmic axis meets such
                ' values.
                If ax.IsLogarithmic Then v = If(v > 0, Math.Log10(v), Double.NaN)
                If Double.IsNaN(v) OrElse Double.IsInfinity(v) Then Continue For
                lo = Math.Min(lo, v)
                hi = Math.Max(hi, v)
            Next
            If lo > hi Then lo = 0 : hi = 1
            If ax.IsStartedFromZero AndAlso Not ax.IsLogarithmic Then lo = Math.Min(lo, 0) : hi = Math.Max(hi, 0)
            If Not Double.IsNaN(ax.Minimum) AndAlso Not (ax.IsLogarithmic AndAlso ax.Minimum <= 0) Then lo = If(ax.IsLogarithmic, Math.Log10(ax.Minimum), ax.Minimum)
            If Not Double.IsNaN(ax.Maximum) AndAlso Not (ax.IsLogarithmic AndAlso ax.Maximum <= 0) Then hi = If(ax.IsLogarithmic, Math.Log10(ax.Maximum), ax.Maximum)
            If hi <= lo Then hi = lo + 1
            Return New Span With {.Axis = ax, .Lo = lo, .Hi = hi, .P0 = p0, .P1 = p1}
        End Function

        Private Sub Scales(w As Integer, h As Integer, ByRef sx As Span, ByRef sy As Span)
            Dim xs As New List(Of Double), ys As New List(Of Double)
            For Each s In _series
                For i = 0 To s.Points.Count - 1
                    xs.Add(XOf(s, i))
                    ys.Add(s.Points.Y(i))
                Next
            Next
            sx = MakeSpan(_areas(0).AxisX, xs, 80, Math.Max(81, w - 40))
            sy = MakeSpan(_areas(0).AxisY, ys, Math.Max(16, h - 50), 15)
        End Sub

        ' Pixel position of each point of the series; NaN where it cannot be drawn.
        Private Shared Function Positions(s As Series, sx As Span, sy As Span) As PointF()
            Dim p(s.Points.Count - 1) As PointF
            For i = 0 To p.Length - 1
                p(i) = New PointF(sx.Map(XOf(s, i)), sy.Map(s.Points.Y(i)))
                If Single.IsNaN(p(i).X + p(i).Y) OrElse Single.IsInfinity(p(i).X + p(i).Y) Then p(i) = New PointF(Single.NaN, Single.NaN)
            Next
            Return p
        End Function

        Private Shared Function Pick(c As Color, fallback As Color) As Color
            Return If(c.IsEmpty, fallback, c)
        End Function

        Private Shared Function Dash(d As ChartDashStyle) As DashStyle
            Select Case d
                Case ChartDashStyle.Dash : Return DashStyle.Dash
                Case ChartDashStyle.DashDot : Return DashStyle.DashDot
                Case ChartDashStyle.DashDotDot : Return DashStyle.DashDotDot
                Case ChartDashStyle.Dot : Return DashStyle.Dot
                Case Else : Return DashStyle.Solid
            End Select
        End Function

        Private Sub Draw(g As Graphics, w As Integer, h As Integer)
            g.Clear(Pick(BackColor, Color.White))
            If _areas.Count > 0 Then
                Dim sx As Span = Nothing, sy As Span = Nothing
                Scales(w, h, sx, sy)
                Dim plot = RectangleF.FromLTRB(sx.P0, sy.P1, sx.P1, sy.P0)
                Using b As New SolidBrush(Pick(_areas(0).BackColor, Color.Transparent))
                    g.FillRectangle(b, plot)
                End Using
                g.SetClip(plot)
                For Each s In _series
                    DrawSeries(g, s, Positions(s, sx, sy), Math.Max(plot.Top, Math.Min(plot.Bottom, If(_areas(0).AxisY.IsLogarithmic, plot.Bottom, sy.Map(0)))))
                Next
                g.ResetClip()
                DrawAxis(g, sx, plot)
                DrawAxis(g, sy, plot)
            End If
            For Each a In _annotations
                g.DrawString(a.Text, a.Font, Brushes.Black, CSng(a.X * w / 100), CSng(a.Y * h / 100))
            Next
        End Sub

        Private Shared Sub DrawSeries(g As Graphics, s As Series, p As PointF(), baseY As Single)
            Dim pts = Array.FindAll(p, Function(q) Not Single.IsNaN(q.X))
            Dim c = Pick(s.Color, Color.Black)
            Select Case s.ChartType
                Case SeriesChartType.Point
                    Using b As New SolidBrush(Pick(s.MarkerColor, c))
                        For Each q In pts
                            g.FillEllipse(b, q.X - 3, q.Y - 3, 6, 6)
                        Next
                    End Using
                Case SeriesChartType.Column
                    Dim bw = If(pts.Length > 1, Math.Max(1, Math.Abs(pts(1).X - pts(0).X) * 0.8F), 10)
                    Using b As New SolidBrush(c)
                        For Each q In pts
                            g.FillRectangle(b, q.X - bw / 2, Math.Min(q.Y, baseY), bw, Math.Abs(baseY - q.Y))
                        Next
                    End Using
                Case Else ' Line, Spline, Area and Range are all drawn as lines
                    If pts.Length > 1 Then
                        Using pen As New Pen(c, Math.Max(1, s.BorderWidth))
                            g.DrawLines(pen, pts)
                        End Using
                    End If
            End Select
        End Sub

        Private Shared Sub DrawAxis(g As Graphics, s As Span, plot As RectangleF)
            Dim ax = s.Axis
            Dim isX = s.P0 < s.P1
            Using pen As New Pen(Pick(ax.LineColor, Color.Black), Math.Max(1, ax.LineWidth)), b As New SolidBrush(Pick(ax.TitleForeColor, Color.Black))
                pen.DashStyle = Dash(ax.LineDashStyle)
                Dim f = ax.LabelStyle.Font
                If isX Then
                    g.DrawLine(pen, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
                    Dim t0 = s.EndText(False), t1 = s.EndText(True)
                    g.DrawString(t0, f, Brushes.Black, plot.Left - g.MeasureString(t0, f).Width / 2, plot.Bottom + 3)
                    g.DrawString(t1, f, Brushes.Black, plot.Right - g.MeasureString(t1, f).Width / 2, plot.Bottom + 3)
                    Dim tw = g.MeasureString(ax.Title, ax.TitleFont).Width
                    g.DrawString(ax.Title, ax.TitleFont, b, (plot.Left + plot.Right - tw) / 2, plot.Bottom + 5 + f.GetHeight(g))
                Else
                    g.DrawLine(pen, plot.Left, plot.Top, plot.Left, plot.Bottom)
                    Dim t0 = s.EndText(False), t1 = s.EndText(True)
                    g.DrawString(t0, f, Brushes.Black, plot.Left - 3 - g.MeasureString(t0, f).Width, plot.Bottom - f.GetHeight(g))
                    g.DrawString(t1, f, Brushes.Black, plot.Left - 3 - g.MeasureString(t1, f).Width, plot.Top)
                    Dim sz = g.MeasureString(ax.Title, ax.TitleFont)
                    Dim state = g.Save()
                    g.TranslateTransform(3, (plot.Top + plot.Bottom) / 2)
                    Select Case ax.TextOrientation
                        Case TextOrientation.Horizontal : g.TranslateTransform(0, -sz.Height / 2)
                        Case TextOrientation.Rotated90 : g.RotateTransform(90) : g.TranslateTransform(-sz.Width / 2, -sz.Height)
                        Case Else : g.RotateTransform(270) : g.TranslateTransform(-sz.Width / 2, 0)
                    End Select
                    g.DrawString(ax.Title, ax.TitleFont, b, 0, 0)
                    g.Restore(state)
                End If
            End Using
        End Sub
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
        Public Property BackColor As Color = Color.White
        Public Property ShadowColor As Color
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property CursorX As New Cursor
        Public ReadOnly Property CursorY As New Cursor
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle

        ' The scale is worked out each time the chart is drawn.
        Public Sub RecalculateAxesScale()
        End Sub
    End Class

    Public Class Axis
        Public Property Title As String = ""
        Public Property TitleFont As New Font("Microsoft Sans Serif", 8)
        Public Property TitleForeColor As Color = Color.Black
        Public Property TitleAlignment As StringAlignment = StringAlignment.Center
        Public Property TextOrientation As TextOrientation
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property IsLogarithmic As Boolean
        Public Property IsReversed As Boolean
        ''' <summary>
        ''' This is False by default here, while the real Axis defaults to True. So unless the
        ''' program sets it, a value axis here starts at the lowest data value instead of at zero.
        ''' </summary>
        Public Property IsStartedFromZero As Boolean
        Public Property IsLabelAutoFit As Boolean = True
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public Property LineColor As Color = Color.Black
        Public Property LineWidth As Integer = 1
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property ArrowStyle As AxisArrowStyle
        Public ReadOnly Property MajorGrid As New Grid With {.Enabled = True}
        Public ReadOnly Property MinorGrid As New Grid
        Public ReadOnly Property MajorTickMark As New TickMark With {.Enabled = True}
        Public ReadOnly Property MinorTickMark As New TickMark
        Public ReadOnly Property ScrollBar As New AxisScrollBar
    End Class

    Public Class LabelStyle
        Public Property Font As New Font("Microsoft Sans Serif", 8)
        Public Property Format As String = ""
    End Class

    Public Class Grid
        Public Property Enabled As Boolean
        Public Property Interval As Double
        Public Property LineColor As Color = Color.Black
        Public Property LineWidth As Integer = 1
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    Public Class TickMark
        Public Property Enabled As Boolean
        Public Property Interval As Double
    End Class

    Public Class AxisScrollBar
        Public Property Size As Double = 14
    End Class

    Public Class Cursor
        Public Property Interval As Double = 1
        Public Property LineColor As Color = Color.Red
        Public Property LineWidth As Integer = 1
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property SelectionColor As Color = Color.LightGray
        Public Property IsUserEnabled As Boolean
        Public Property IsUserSelectionEnabled As Boolean
    End Class

    Public Class ChartArea3DStyle
        Public Property Enable3D As Boolean
        Public Property LightStyle As LightStyle
    End Class

    Public Class Series
        Public Property Name As String = ""
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property LegendText As String = ""
        Public Property IsVisibleInLegend As Boolean = True
        Public Property ChartType As SeriesChartType = SeriesChartType.Line
        ''' <summary>
        ''' This is Black by default here. The real Series starts as Color.Empty and takes a colour
        ''' from the chart's palette, so series with no colour set are all drawn black here instead
        ''' of in distinct colours.
        ''' </summary>
        Public Property Color As Color = Color.Black
        Public Property MarkerColor As Color
        Public Property BorderWidth As Integer = 1
        Public Property IsXValueIndexed As Boolean
        Public Property XValueType As ChartValueType
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class DataPointCollection
        ''' <summary>
        ''' Points are kept as two parallel lists of numbers with no DataPoint objects. Count is
        ''' Friend, so the program cannot read it as it can on the real collection.
        ''' </summary>
        Friend ReadOnly X As New List(Of Double)
        Friend ReadOnly Y As New List(Of Double)

        Friend ReadOnly Property Count As Integer
            Get
                Return X.Count
            End Get
        End Property

        ' xValue may be a number or a Date.
        Public Sub InsertXY(index As Integer, xValue As Object, yValue As Object)
            X.Insert(index, If(TypeOf xValue Is Date, CDate(xValue).ToOADate(), CDbl(xValue)))
            Y.Insert(index, CDbl(yValue))
        End Sub

        Public Sub Clear()
            X.Clear()
            Y.Clear()
        End Sub
    End Class

    Public Class Legend
        Public Property Name As String = ""
        Public Property Enabled As Boolean = True
        Public Property Docking As Docking
        Public Property ShadowOffset As Integer
    End Class

    Public Class TextAnnotation
        Public Property Name As String = ""
        Public Property Text As String = ""
        ' Position in percent of the chart's width and height.
        Public Property X As Double
        Public Property Y As Double
        Public Property Font As New Font("Microsoft Sans Serif", 8)
    End Class

    Public Class HitTestResult
        Public Property ChartElementType As ChartElementType
        Public Property Series As Series
        Public Property PointIndex As Integer = -1
    End Class

    Public Enum AxisArrowStyle
        None
        Triangle
        SharpTriangle
        Lines
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Dash
        DashDot
        DashDotDot
        Dot
        Solid
    End Enum

    Public Enum ChartElementType
        [Nothing]
        DataPoint
    End Enum

    Public Enum ChartImageFormat
        Jpeg
        Png
        Bmp
        Tiff
        Gif
        Emf
    End Enum

    Public Enum ChartValueType
        Auto
        [Single]
        Time
    End Enum

    Public Enum Docking
        Right
        Left
    End Enum

    Public Enum GradientStyle
        None
        VerticalCenter
    End Enum

    Public Enum LightStyle
        None
        Realistic
    End Enum

    Public Enum SeriesChartType
        Point
        Line
        Spline
        Column
        Area
        Range
    End Enum

    Public Enum TextOrientation
        Auto
        Horizontal
        Rotated90
        Rotated270
    End Enum
End Namespace
