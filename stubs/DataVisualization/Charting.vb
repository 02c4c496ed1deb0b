' Stand-in for System.Windows.Forms.DataVisualization.Charting (skeleton, being filled in).
Namespace System.Windows.Forms.DataVisualization.Charting
    Public Class Chart
        Inherits Global.System.Windows.Forms.Control
        Implements Global.System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class ChartArea
    End Class
    Public Class Axis
    End Class
    Public Class Series
    End Class
    Public Class Legend
    End Class
    Public Class Grid
    End Class
    Public Class TextAnnotation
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
        [Double]
        [Single]
        Time
    End Enum
    Public Enum Docking
        Top
        Right
        Bottom
        Left
    End Enum
    Public Enum GradientStyle
        None
        VerticalCenter
    End Enum
    Public Enum LightStyle
        None
        Simplistic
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
