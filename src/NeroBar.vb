''' <summary>
''' A segmented bar that shows a signal strength (cellular CSQ 0-31, Wi-Fi 0-80) against MaxValue.
''' </summary>
Public Class NeroBar
    Inherits UserControl

    Public Enum NeroBarGlowModes
        None
        ProgressOnly
        FullBar
    End Enum

    Public Enum NeroBarPercentageCalculationModes
        WholeControl
        ActiveSegment
    End Enum

    Public Enum NeroBarSegments
        One = 1
        Two = 2
        Three = 3
    End Enum

    Private _value As Double
    ''' <summary>
    ''' MaxValue starts at 100, so a bar whose MaxValue is never set reads its value as a
    ''' percentage.
    ''' </summary>
    Private _maxValue As Double = 100

    Public Property GlowMode As NeroBarGlowModes = NeroBarGlowModes.ProgressOnly
    Public Property PercentageBasedOn As NeroBarPercentageCalculationModes = NeroBarPercentageCalculationModes.WholeControl
    Public Property SegmentCount As NeroBarSegments = NeroBarSegments.One
    Public Property Segment2StartThreshold As Double
    Public Property Segment3StartThreshold As Double

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
    End Sub

    Public Property MaxValue As Double
        Get
            Return _maxValue
        End Get
        Set(value As Double)
            ' Value is clamped only when Value itself is set, so setting MaxValue first keeps a
            ' later Value in range.
            _maxValue = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' The strength shown, kept within 0 and MaxValue.
    ''' </summary>
    Public Property Value As Double
        Get
            Return _value
        End Get
        Set(value As Double)
            ' For example, with MaxValue 31, a value of 40 is stored as 31 and -5 as 0.
            _value = Math.Max(0, Math.Min(value, _maxValue))
            Invalidate()
        End Set
    End Property

    Public Property TextAlign As ContentAlignment = ContentAlignment.MiddleCenter

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' A MaxValue of zero or less gives a fraction of 0, an empty bar at 0%. For example, CSQ
        ' 15 of 31 gives about 0.48.
        Dim fraction As Double = If(_maxValue > 0, _value / _maxValue, 0)
        ' A disabled bar is filled gray, but its border stays in ForeColor.
        Using fill As New SolidBrush(If(Enabled, ForeColor, Color.Gray)), border As New Pen(ForeColor)
            e.Graphics.FillRectangle(fill, 0, 0, CSng(Width * fraction), Height - 1)
            e.Graphics.DrawRectangle(border, 0, 0, Width - 1, Height - 1)
        End Using
        ' The percentage comes from the same fraction as the fill, so 15 of 31 reads 48%.
        TextRenderer.DrawText(e.Graphics, CInt(fraction * 100) & "%", Font, ClientRectangle, Color.Black)
    End Sub
End Class
