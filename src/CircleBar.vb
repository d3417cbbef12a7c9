Imports System.Drawing.Drawing2D

''' <summary>
''' Circular progress ring used by AutoMessage, CBarForm, Frm105PrgHazirla2 and frm102ExÖgrencial1.
''' A grey base circle (LineColor, LineWidth) carries the bar arc (BarColor1 to BarColor2, BarWidth)
''' from the top, clockwise, for Value / Maximum of the full turn, and the percentage in the middle.
''' Value above Maximum draws a full ring; Maximum of zero or below never divides.
''' </summary>
Public Class CircleBar
    Inherits Control

    ''' <summary>
    ''' Round gives the bar and its shadow round caps at both ends of the arc; Flat, the default,
    ''' cuts them square at the start angle and at the end of the sweep.
    ''' </summary>
    Public Enum _ProgressShape
        Round
        Flat
    End Enum

    Public Enum _TextMode
        None
        Percentage
    End Enum

    ''' <summary>
    ''' Stored as set, with no clamping: Oran limits the ratio at paint time, so a negative Value
    ''' draws an empty ring and shows %0.
    ''' </summary>
    Private mValue As Long = 0
    Private mMaximum As Long = 100
    Private mBarColor1 As Color = Color.Orange
    Private mBarColor2 As Color = Color.Orange
    Private mLineColor As Color = Color.DarkGray
    Private mBarWidth As Single = 8.0!
    Private mLineWidth As Integer = 2
    ''' <summary>
    ''' Moves the shadow arc by the same amount right and down; its absolute value is part of the
    ''' paint margin, so a negative offset still fits.
    ''' </summary>
    Private mShadowOffset As Integer = 0
    ''' <summary>
    ''' Used only for the bar brush, whose rectangle is the ring's whole square, so the colour blend
    ''' runs across the circle rather than along the arc.
    ''' </summary>
    Private mGradientMode As LinearGradientMode = LinearGradientMode.ForwardDiagonal
    Private mShape As _ProgressShape = _ProgressShape.Flat
    Private mTextMode As _TextMode = _TextMode.Percentage

    Public Sub New()
        ' Painting only in WM_PAINT with double buffering keeps frequent Value changes from
        ' flickering; ResizeRedraw repaints and recentres the ring on every resize.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    ''' <summary>
    ''' Every setter here stores the value without checks and calls Invalidate, so a repaint is only
    ''' queued and several changes in a row can share one paint.
    ''' </summary>
    Public Property Value As Long
        Get
            Return mValue
        End Get
        Set(v As Long)
            mValue = v
            Invalidate()
        End Set
    End Property

    Public Property Maximum As Long
        Get
            Return mMaximum
        End Get
        Set(v As Long)
            mMaximum = v
            Invalidate()
        End Set
    End Property

    Public Property BarColor1 As Color
        Get
            Return mBarColor1
        End Get
        Set(v As Color)
            mBarColor1 = v
            Invalidate()
        End Set
    End Property

    Public Property BarColor2 As Color
        Get
            Return mBarColor2
        End Get
        Set(v As Color)
            mBarColor2 = v
            Invalidate()
        End Set
    End Property

    Public Property LineColor As Color
        Get
            Return mLineColor
        End Get
        Set(v As Color)
            mLineColor = v
            Invalidate()
        End Set
    End Property

    Public Property BarWidth As Single
        Get
            Return mBarWidth
        End Get
        Set(v As Single)
            mBarWidth = v
            Invalidate()
        End Set
    End Property

    Public Property LineWidth As Integer
        Get
            Return mLineWidth
        End Get
        Set(v As Integer)
            mLineWidth = v
            Invalidate()
        End Set
    End Property

    Public Property ShadowOffset As Integer
        Get
            Return mShadowOffset
        End Get
        Set(v As Integer)
            mShadowOffset = v
            Invalidate()
        End Set
    End Property

    Public Property GradientMode As LinearGradientMode
        Get
            Return mGradientMode
        End Get
        Set(v As LinearGradientMode)
            mGradientMode = v
            Invalidate()
        End Set
    End Property

    ' Explicit properties: an auto-implemented one would declare a backing field named like the enum.
    Public Property ProgressShape As _ProgressShape
        Get
            Return mShape
        End Get
        Set(v As _ProgressShape)
            mShape = v
            Invalidate()
        End Set
    End Property

    Public Property TextMode As _TextMode
        Get
            Return mTextMode
        End Get
        Set(v As _TextMode)
            mTextMode = v
            Invalidate()
        End Set
    End Property

    ''' <summary>Filled part between 0 and 1; with Maximum of zero or below any positive Value is full.</summary>
    Private Function Oran() As Double
        ' Maximum 0 with Value 5 gives 1 (full ring); with Value 0 it gives 0.
        If mMaximum <= 0 Then Return If(mValue > 0, 1.0, 0.0)
        ' The / operator on two Longs gives a Double: Value 30, Maximum 120 gives 0.25; Value 150,
        ' Maximum 100 gives 1.5, clamped to 1.
        Return Math.Max(0.0, Math.Min(1.0, mValue / mMaximum))
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.AntiAlias
        ' Pens are centred on the circle, so taking off the widest pen, the shadow and 2 keeps
        ' every stroke inside: BarWidth 8, LineWidth 2, no shadow give 10.
        Dim kenar As Single = Math.Max(mBarWidth, mLineWidth) + Math.Abs(mShadowOffset) + 2
        ' The circle is fitted to the shorter side: a 100 by 80 control gives diameter 70 at (15,
        ' 5).
        Dim çap As Single = Math.Min(Width, Height) - kenar
        ' A control too small for the ring paints nothing, not even the text.
        If çap <= 1 Then Exit Sub
        Dim r As New RectangleF((Width - çap) / 2, (Height - çap) / 2, çap, çap)
        Dim x As Double = Oran()

        If mLineWidth > 0 Then
            Using kalem As New Pen(mLineColor, mLineWidth)
                g.DrawEllipse(kalem, r)
            End Using
        End If

        If x > 0 AndAlso mBarWidth > 0 Then
            Dim uç As LineCap = If(mShape = _ProgressShape.Round, LineCap.Round, LineCap.Flat)
            If mShadowOffset <> 0 Then
                Dim rg As RectangleF = r
                ' Offset moves only the copy, so r stays where the bar itself is drawn.
                rg.Offset(mShadowOffset, mShadowOffset)
                ' Black at alpha 60 of 255, drawn before the bar so the bar covers it where they
                ' overlap.
                Using gölge As New Pen(Color.FromArgb(60, Color.Black), mBarWidth)
                    gölge.StartCap = uç : gölge.EndCap = uç
                    ' In GDI+ angle 0 is three o'clock and positive sweeps run clockwise, so -90
                    ' starts at the top; a ratio of 0.25 sweeps 90 degrees to three o'clock.
                    g.DrawArc(gölge, rg, -90, CSng(360 * x))
                End Using
            End If
            Using fırça As New LinearGradientBrush(r, mBarColor1, mBarColor2, mGradientMode), kalem As New Pen(fırça, mBarWidth)
                kalem.StartCap = uç : kalem.EndCap = uç
                g.DrawArc(kalem, r, -90, CSng(360 * x))
            End Using
        End If

        If mTextMode = _TextMode.Percentage Then
            ' Floor keeps 99.5% showing %99 until Value reaches Maximum; the text is centred in
            ' the whole client area, not in the ring square.
            TextRenderer.DrawText(g, "%" & CInt(Math.Floor(x * 100)).ToString, Font, ClientRectangle, ForeColor,
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
        End If
    End Sub

End Class
